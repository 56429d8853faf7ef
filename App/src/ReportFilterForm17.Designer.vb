Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportFilterForm17
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then If components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm17))
        Me.ProductFilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IndefiniteEndCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ConnectionsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WooItemsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectProductsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VendorsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrandsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.VendorsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.BrandsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ProductsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditTableButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AttributeFilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrandAndCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BrandLikeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BrandLikeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.VendorAndCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.VendorLikeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.VendorLikeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ManufacturerAndCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ManufacturerLikeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ManufacturerLikeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportFileGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportFileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportFileTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseFileButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ProductFilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProductFilterGroup.SuspendLayout()
        CType(Me.IndefiniteEndCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WooItemsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VendorsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrandsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttributeFilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AttributeFilterGroup.SuspendLayout()
        CType(Me.BrandAndCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrandLikeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VendorAndCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VendorLikeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerAndCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerLikeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportFileGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportFileGroup.SuspendLayout()
        CType(Me.ExportFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProductFilterGroup
        '
        Me.ProductFilterGroup.Controls.Add(Me.IndefiniteEndCheck)
        Me.ProductFilterGroup.Controls.Add(Me.ConnectionsButton)
        Me.ProductFilterGroup.Controls.Add(Me.WooItemsCheck)
        Me.ProductFilterGroup.Controls.Add(Me.SelectProductsButton)
        Me.ProductFilterGroup.Controls.Add(Me.VendorsCountLabel)
        Me.ProductFilterGroup.Controls.Add(Me.BrandsCountLabel)
        Me.ProductFilterGroup.Controls.Add(Me.VendorsCombo)
        Me.ProductFilterGroup.Controls.Add(Me.BrandsCombo)
        Me.ProductFilterGroup.Controls.Add(Me.ResetButton)
        Me.ProductFilterGroup.Controls.Add(Me.ToLabel)
        Me.ProductFilterGroup.Controls.Add(Me.FromLabel)
        Me.ProductFilterGroup.Controls.Add(Me.ToDateEdit)
        Me.ProductFilterGroup.Controls.Add(Me.FromDateEdit)
        Me.ProductFilterGroup.Controls.Add(Me.ProductsCountLabel)
        Me.ProductFilterGroup.Controls.Add(Me.ProductsCombo)
        Me.ProductFilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.ProductFilterGroup.Name = "ProductFilterGroup"
        Me.ProductFilterGroup.Size = New System.Drawing.Size(447, 259)
        Me.ProductFilterGroup.TabIndex = 0
        Me.ProductFilterGroup.Text = "Filter data to export (PRODUCT MASTER table)"
        '
        'IndefiniteEndCheck
        '
        Me.IndefiniteEndCheck.EditValue = True
        Me.IndefiniteEndCheck.Location = New System.Drawing.Point(95, 66)
        Me.IndefiniteEndCheck.Name = "IndefiniteEndCheck"
        Me.IndefiniteEndCheck.Properties.Caption = "Indefinit end date"
        Me.IndefiniteEndCheck.Size = New System.Drawing.Size(104, 19)
        Me.IndefiniteEndCheck.TabIndex = 103
        Me.IndefiniteEndCheck.ToolTip = "Set end date to null"
        '
        'ConnectionsButton
        '
        Me.ConnectionsButton.Image = ImageResources.GetBitmap81()
        Me.ConnectionsButton.Location = New System.Drawing.Point(304, 222)
        Me.ConnectionsButton.Name = "ConnectionsButton"
        Me.ConnectionsButton.Size = New System.Drawing.Size(95, 32)
        Me.ConnectionsButton.TabIndex = 102
        Me.ConnectionsButton.TabStop = False
        Me.ConnectionsButton.Text = "Connections"
        Me.ConnectionsButton.ToolTip = "Set the connections with vendors and brands"
        '
        'WooItemsCheck
        '
        Me.WooItemsCheck.EditValue = True
        Me.WooItemsCheck.Location = New System.Drawing.Point(95, 222)
        Me.WooItemsCheck.Name = "WooItemsCheck"
        Me.WooItemsCheck.Properties.Caption = "Woo e-commerce items"
        Me.WooItemsCheck.Size = New System.Drawing.Size(129, 19)
        Me.WooItemsCheck.TabIndex = 100
        '
        'SelectProductsButton
        '
        Me.SelectProductsButton.Image = ImageResources.GetBitmap42()
        Me.SelectProductsButton.Location = New System.Drawing.Point(373, 110)
        Me.SelectProductsButton.Name = "SelectProductsButton"
        Me.SelectProductsButton.Size = New System.Drawing.Size(26, 20)
        Me.SelectProductsButton.TabIndex = 99
        Me.SelectProductsButton.TabStop = False
        Me.SelectProductsButton.ToolTip = "Add manufacturer filter condition"
        '
        'VendorsCountLabel
        '
        Me.VendorsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.VendorsCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.VendorsCountLabel.Name = "VendorsCountLabel"
        Me.VendorsCountLabel.Size = New System.Drawing.Size(116, 13)
        Me.VendorsCountLabel.TabIndex = 98
        Me.VendorsCountLabel.Text = "Vendors in filter list (0)"
        '
        'BrandsCountLabel
        '
        Me.BrandsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BrandsCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.BrandsCountLabel.Name = "BrandsCountLabel"
        Me.BrandsCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.BrandsCountLabel.TabIndex = 97
        Me.BrandsCountLabel.Text = "Brands in filter list (0)"
        '
        'VendorsCombo
        '
        Me.VendorsCombo.Location = New System.Drawing.Point(97, 196)
        Me.VendorsCombo.Name = "VendorsCombo"
        Me.VendorsCombo.Properties.AllowMultiSelect = True
        Me.VendorsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VendorsCombo.Properties.DropDownRows = 9
        Me.VendorsCombo.Properties.SelectAllItemCaption = "(All)"
        Me.VendorsCombo.Size = New System.Drawing.Size(302, 20)
        Me.VendorsCombo.TabIndex = 96
        '
        'BrandsCombo
        '
        Me.BrandsCombo.Location = New System.Drawing.Point(97, 154)
        Me.BrandsCombo.Name = "BrandsCombo"
        Me.BrandsCombo.Properties.AllowMultiSelect = True
        Me.BrandsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BrandsCombo.Properties.DropDownRows = 9
        Me.BrandsCombo.Properties.SelectAllItemCaption = "(All)"
        Me.BrandsCombo.Size = New System.Drawing.Size(302, 20)
        Me.BrandsCombo.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Add column"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "To ="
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
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 92
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'ProductsCountLabel
        '
        Me.ProductsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductsCountLabel.Location = New System.Drawing.Point(97, 94)
        Me.ProductsCountLabel.Name = "ProductsCountLabel"
        Me.ProductsCountLabel.Size = New System.Drawing.Size(63, 13)
        Me.ProductsCountLabel.TabIndex = 79
        Me.ProductsCountLabel.Text = "Products (0)"
        '
        'ProductsCombo
        '
        Me.ProductsCombo.Location = New System.Drawing.Point(97, 110)
        Me.ProductsCombo.Name = "ProductsCombo"
        Me.ProductsCombo.Properties.AllowMultiSelect = True
        Me.ProductsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductsCombo.Properties.DropDownRows = 9
        Me.ProductsCombo.Properties.SelectAllItemCaption = "(All)"
        Me.ProductsCombo.Size = New System.Drawing.Size(275, 20)
        Me.ProductsCombo.TabIndex = 78
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.LoadBitmap049()
        Me.ExportButton.Location = New System.Drawing.Point(12, 402)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(101, 31)
        Me.ExportButton.TabIndex = 1
        Me.ExportButton.Text = "Export data"
        '
        'EditTableButton
        '
        Me.EditTableButton.Image = ImageResources.GetBitmap090()
        Me.EditTableButton.Location = New System.Drawing.Point(12, 441)
        Me.EditTableButton.Name = "EditTableButton"
        Me.EditTableButton.Size = New System.Drawing.Size(101, 31)
        Me.EditTableButton.TabIndex = 2
        Me.EditTableButton.Text = "Edit table"
        '
        'AttributeFilterGroup
        '
        Me.AttributeFilterGroup.Controls.Add(Me.BrandAndCheck)
        Me.AttributeFilterGroup.Controls.Add(Me.BrandLikeCombo)
        Me.AttributeFilterGroup.Controls.Add(Me.BrandLikeLabel)
        Me.AttributeFilterGroup.Controls.Add(Me.VendorAndCheck)
        Me.AttributeFilterGroup.Controls.Add(Me.VendorLikeCombo)
        Me.AttributeFilterGroup.Controls.Add(Me.VendorLikeLabel)
        Me.AttributeFilterGroup.Controls.Add(Me.ManufacturerAndCheck)
        Me.AttributeFilterGroup.Controls.Add(Me.ManufacturerLikeCombo)
        Me.AttributeFilterGroup.Controls.Add(Me.ManufacturerLikeLabel)
        Me.AttributeFilterGroup.Location = New System.Drawing.Point(12, 277)
        Me.AttributeFilterGroup.Name = "AttributeFilterGroup"
        Me.AttributeFilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.AttributeFilterGroup.TabIndex = 10
        Me.AttributeFilterGroup.Text = "Filter data to export (inventory latest movements at products)"
        '
        'BrandAndCheck
        '
        Me.BrandAndCheck.Location = New System.Drawing.Point(339, 87)
        Me.BrandAndCheck.Name = "BrandAndCheck"
        Me.BrandAndCheck.Properties.Caption = "AND"
        Me.BrandAndCheck.Size = New System.Drawing.Size(77, 19)
        Me.BrandAndCheck.TabIndex = 108
        '
        'BrandLikeCombo
        '
        Me.BrandLikeCombo.Location = New System.Drawing.Point(97, 85)
        Me.BrandLikeCombo.Name = "BrandLikeCombo"
        Me.BrandLikeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BrandLikeCombo.Properties.Items.AddRange(New Object() {"(All)", "(Empty string)", "Indefinite", "(Not set)", "NO", "YES"})
        Me.BrandLikeCombo.Size = New System.Drawing.Size(233, 20)
        Me.BrandLikeCombo.TabIndex = 106
        '
        'BrandLikeLabel
        '
        Me.BrandLikeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BrandLikeLabel.Location = New System.Drawing.Point(13, 88)
        Me.BrandLikeLabel.Name = "BrandLikeLabel"
        Me.BrandLikeLabel.Size = New System.Drawing.Size(54, 13)
        Me.BrandLikeLabel.TabIndex = 107
        Me.BrandLikeLabel.Text = "Brand like"
        '
        'VendorAndCheck
        '
        Me.VendorAndCheck.Location = New System.Drawing.Point(339, 61)
        Me.VendorAndCheck.Name = "VendorAndCheck"
        Me.VendorAndCheck.Properties.Caption = "AND"
        Me.VendorAndCheck.Size = New System.Drawing.Size(77, 19)
        Me.VendorAndCheck.TabIndex = 104
        '
        'VendorLikeCombo
        '
        Me.VendorLikeCombo.Location = New System.Drawing.Point(97, 59)
        Me.VendorLikeCombo.Name = "VendorLikeCombo"
        Me.VendorLikeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VendorLikeCombo.Properties.Items.AddRange(New Object() {"(All)", "(Empty string)", "Indefinite", "(Not set)", "NO", "YES"})
        Me.VendorLikeCombo.Size = New System.Drawing.Size(233, 20)
        Me.VendorLikeCombo.TabIndex = 100
        '
        'VendorLikeLabel
        '
        Me.VendorLikeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.VendorLikeLabel.Location = New System.Drawing.Point(13, 62)
        Me.VendorLikeLabel.Name = "VendorLikeLabel"
        Me.VendorLikeLabel.Size = New System.Drawing.Size(54, 13)
        Me.VendorLikeLabel.TabIndex = 101
        Me.VendorLikeLabel.Text = "Vendor like"
        '
        'ManufacturerAndCheck
        '
        Me.ManufacturerAndCheck.Location = New System.Drawing.Point(339, 34)
        Me.ManufacturerAndCheck.Name = "ManufacturerAndCheck"
        Me.ManufacturerAndCheck.Properties.Caption = "AND"
        Me.ManufacturerAndCheck.Size = New System.Drawing.Size(77, 19)
        Me.ManufacturerAndCheck.TabIndex = 99
        '
        'ManufacturerLikeCombo
        '
        Me.ManufacturerLikeCombo.Location = New System.Drawing.Point(97, 33)
        Me.ManufacturerLikeCombo.Name = "ManufacturerLikeCombo"
        Me.ManufacturerLikeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManufacturerLikeCombo.Properties.Items.AddRange(New Object() {"(All)", "(Empty string)", "Indefinite", "(Not set)", "NO", "YES"})
        Me.ManufacturerLikeCombo.Size = New System.Drawing.Size(233, 20)
        Me.ManufacturerLikeCombo.TabIndex = 95
        '
        'ManufacturerLikeLabel
        '
        Me.ManufacturerLikeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ManufacturerLikeLabel.Location = New System.Drawing.Point(13, 36)
        Me.ManufacturerLikeLabel.Name = "ManufacturerLikeLabel"
        Me.ManufacturerLikeLabel.Size = New System.Drawing.Size(54, 13)
        Me.ManufacturerLikeLabel.TabIndex = 96
        Me.ManufacturerLikeLabel.Text = "Manu. like"
        '
        'ExportFileGroup
        '
        Me.ExportFileGroup.Controls.Add(Me.ExportFileLabel)
        Me.ExportFileGroup.Controls.Add(Me.ExportFileTextEdit)
        Me.ExportFileGroup.Controls.Add(Me.BrowseFileButton)
        Me.ExportFileGroup.Location = New System.Drawing.Point(119, 402)
        Me.ExportFileGroup.Name = "ExportFileGroup"
        Me.ExportFileGroup.Size = New System.Drawing.Size(340, 70)
        Me.ExportFileGroup.TabIndex = 12
        Me.ExportFileGroup.Text = "Export in File"
        '
        'ExportFileLabel
        '
        Me.ExportFileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExportFileLabel.Location = New System.Drawing.Point(15, 25)
        Me.ExportFileLabel.Name = "ExportFileLabel"
        Me.ExportFileLabel.Size = New System.Drawing.Size(124, 13)
        Me.ExportFileLabel.TabIndex = 269
        Me.ExportFileLabel.Text = "Select sites folder (ie: C:\)"
        '
        'ExportFileTextEdit
        '
        Me.ExportFileTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.ExportFileTextEdit.Name = "ExportFileTextEdit"
        Me.ExportFileTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.ExportFileTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.ExportFileTextEdit.TabIndex = 267
        '
        'BrowseFileButton
        '
        Me.BrowseFileButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseFileButton.Name = "BrowseFileButton"
        Me.BrowseFileButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseFileButton.TabIndex = 268
        Me.BrowseFileButton.Text = "..."
        '
        'ReportFilterForm17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 482)
        Me.Controls.Add(Me.ExportFileGroup)
        Me.Controls.Add(Me.AttributeFilterGroup)
        Me.Controls.Add(Me.EditTableButton)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.ProductFilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export data for WooCommerce web shop"
        CType(Me.ProductFilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProductFilterGroup.ResumeLayout(False)
        Me.ProductFilterGroup.PerformLayout()
        CType(Me.IndefiniteEndCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WooItemsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VendorsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrandsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttributeFilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AttributeFilterGroup.ResumeLayout(False)
        Me.AttributeFilterGroup.PerformLayout()
        CType(Me.BrandAndCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrandLikeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VendorAndCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VendorLikeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerAndCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerLikeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportFileGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportFileGroup.ResumeLayout(False)
        Me.ExportFileGroup.PerformLayout()
        CType(Me.ExportFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ProductFilterGroup As GroupControl
    Friend WithEvents ExportButton As SimpleButton
    Friend WithEvents ProductsCountLabel As LabelControl
    Friend WithEvents ProductsCombo As CheckedComboBoxEdit
    Friend WithEvents EditTableButton As SimpleButton
    Friend WithEvents AttributeFilterGroup As GroupControl
    Friend WithEvents VendorAndCheck As CheckEdit
    Friend WithEvents VendorLikeCombo As ComboBoxEdit
    Friend WithEvents VendorLikeLabel As LabelControl
    Friend WithEvents ManufacturerAndCheck As CheckEdit
    Friend WithEvents ManufacturerLikeCombo As ComboBoxEdit
    Friend WithEvents ManufacturerLikeLabel As LabelControl
    Friend WithEvents BrandAndCheck As CheckEdit
    Friend WithEvents BrandLikeCombo As ComboBoxEdit
    Friend WithEvents BrandLikeLabel As LabelControl
    Friend WithEvents ResetButton As SimpleButton
    Friend WithEvents ToLabel As Label
    Friend WithEvents FromLabel As Label
    Friend WithEvents ToDateEdit As DateEdit
    Friend WithEvents FromDateEdit As DateEdit
    Friend WithEvents VendorsCombo As CheckedComboBoxEdit
    Friend WithEvents BrandsCombo As CheckedComboBoxEdit
    Friend WithEvents VendorsCountLabel As LabelControl
    Friend WithEvents BrandsCountLabel As LabelControl
    Friend WithEvents SelectProductsButton As SimpleButton
    Friend WithEvents WooItemsCheck As CheckEdit
    Friend WithEvents ExportFileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportFileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportFileTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseFileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConnectionsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IndefiniteEndCheck As DevExpress.XtraEditors.CheckEdit

End Class
