Partial Class EntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryForm2))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TaxRecalcButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearDiscountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddWarehouseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProductSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EnableCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SecondaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.KeyGrid = New DevExpress.XtraGrid.GridControl()
        Me.KeyGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AlertLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.IntervalSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.LimitSpin = New DevExpress.XtraEditors.SpinEdit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoSaveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntervalSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGrid
        '
        Me.MainGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(1, 44)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "GridControl1"
        Me.MainGrid.Size = New System.Drawing.Size(879, 91)
        Me.MainGrid.TabIndex = 536
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.MainGridView.Appearance.GroupRow.Options.UseFont = True
        Me.MainGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.Appearance.Row.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.Row.Options.UseFont = True
        Me.MainGridView.ColumnPanelRowHeight = 32
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.IndicatorWidth = 25
        Me.MainGridView.Name = "GridView1"
        Me.MainGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.TaxRecalcButton)
        Me.OptionsGroup.Controls.Add(Me.ClearDiscountButton)
        Me.OptionsGroup.Controls.Add(Me.AddWarehouseButton)
        Me.OptionsGroup.Controls.Add(Me.RefreshButton)
        Me.OptionsGroup.Controls.Add(Me.RemoveButton)
        Me.OptionsGroup.Controls.Add(Me.AddButton)
        Me.OptionsGroup.Controls.Add(Me.PrintButton)
        Me.OptionsGroup.Controls.Add(Me.PreviewButton)
        Me.OptionsGroup.Controls.Add(Me.ImportButton)
        Me.OptionsGroup.Controls.Add(Me.TotalLabel)
        Me.OptionsGroup.Controls.Add(Me.StatusLookUp)
        Me.OptionsGroup.Controls.Add(Me.StatusLabel)
        Me.OptionsGroup.Controls.Add(Me.RegionLookUp)
        Me.OptionsGroup.Controls.Add(Me.ProductSearchLookUp)
        Me.OptionsGroup.Controls.Add(Me.CountLabel)
        Me.OptionsGroup.Controls.Add(Me.EnableCheckBox)
        Me.OptionsGroup.Controls.Add(Me.StartTimeEdit)
        Me.OptionsGroup.Controls.Add(Me.StartDateEdit)
        Me.OptionsGroup.Controls.Add(Me.StartLabel)
        Me.OptionsGroup.Controls.Add(Me.DateLabel)
        Me.OptionsGroup.Controls.Add(Me.TimeLabel)
        Me.OptionsGroup.Controls.Add(Me.CategoryLookUp)
        Me.OptionsGroup.Controls.Add(Me.TypeLookUp)
        Me.OptionsGroup.Location = New System.Drawing.Point(388, 141)
        Me.OptionsGroup.Name = "GroupControl1"
        Me.OptionsGroup.Size = New System.Drawing.Size(492, 259)
        Me.OptionsGroup.TabIndex = 537
        Me.OptionsGroup.Text = "Detail Purchase Order"
        '
        'TaxRecalcButton
        '
        Me.TaxRecalcButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.TaxRecalcButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TaxRecalcButton.Location = New System.Drawing.Point(361, 26)
        Me.TaxRecalcButton.Name = "ButtonEdit4"
        Me.TaxRecalcButton.Size = New System.Drawing.Size(123, 20)
        Me.TaxRecalcButton.TabIndex = 562
        Me.TaxRecalcButton.TabStop = False
        Me.TaxRecalcButton.Text = "PPN"
        Me.TaxRecalcButton.ToolTip = "Klik Tombol ini untuk melakukan Recalculasi PPN ke dalam transaksi"
        '
        'ClearDiscountButton
        '
        Me.ClearDiscountButton.ImageOptions.Image = ImageResources.BitmapResource001()
        Me.ClearDiscountButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ClearDiscountButton.Location = New System.Drawing.Point(294, 26)
        Me.ClearDiscountButton.Name = "ButtonEdit3"
        Me.ClearDiscountButton.Size = New System.Drawing.Size(25, 20)
        Me.ClearDiscountButton.TabIndex = 561
        Me.ClearDiscountButton.TabStop = False
        Me.ClearDiscountButton.Text = "ButtonEdit3"
        Me.ClearDiscountButton.ToolTip = "Hapus nilai diskon"
        '
        'AddWarehouseButton
        '
        Me.AddWarehouseButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.AddWarehouseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddWarehouseButton.Location = New System.Drawing.Point(113, 149)
        Me.AddWarehouseButton.Name = "SimpleButton3"
        Me.AddWarehouseButton.Size = New System.Drawing.Size(25, 20)
        Me.AddWarehouseButton.TabIndex = 560
        Me.AddWarehouseButton.TabStop = False
        Me.AddWarehouseButton.Text = "SimpleButton3"
        Me.AddWarehouseButton.ToolTip = "Tambah Gudang"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.RefreshButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RefreshButton.Location = New System.Drawing.Point(113, 194)
        Me.RefreshButton.Name = "SimpleButton2"
        Me.RefreshButton.Size = New System.Drawing.Size(25, 20)
        Me.RefreshButton.TabIndex = 559
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = "SimpleButton2"
        Me.RefreshButton.ToolTip = "Tambah Gudang"
        '
        'RemoveButton
        '
        Me.RemoveButton.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RemoveButton.Appearance.Options.UseFont = True
        Me.RemoveButton.ImageOptions.Image = ImageResources.GetBitmap094()
        Me.RemoveButton.Location = New System.Drawing.Point(294, 220)
        Me.RemoveButton.Name = "SimpleButton1"
        Me.RemoveButton.Size = New System.Drawing.Size(190, 34)
        Me.RemoveButton.TabIndex = 558
        Me.RemoveButton.Text = "Kode Pajak Manual"
        Me.RemoveButton.Visible = False
        '
        'AddButton
        '
        Me.AddButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.AddButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddButton.Location = New System.Drawing.Point(459, 52)
        Me.AddButton.Name = "ButtonEdit1"
        Me.AddButton.Size = New System.Drawing.Size(25, 20)
        Me.AddButton.TabIndex = 557
        Me.AddButton.TabStop = False
        Me.AddButton.Text = "ButtonEdit1"
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PrintButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PrintButton.Location = New System.Drawing.Point(459, 194)
        Me.PrintButton.Name = "LabelControl2"
        Me.PrintButton.Size = New System.Drawing.Size(25, 20)
        Me.PrintButton.TabIndex = 556
        Me.PrintButton.TabStop = False
        Me.PrintButton.Text = "LabelControl2"
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PreviewButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PreviewButton.Location = New System.Drawing.Point(459, 149)
        Me.PreviewButton.Name = "SimpleButton6"
        Me.PreviewButton.Size = New System.Drawing.Size(25, 20)
        Me.PreviewButton.TabIndex = 555
        Me.PreviewButton.TabStop = False
        Me.PreviewButton.Text = "SimpleButton6"
        '
        'ImportButton
        '
        Me.ImportButton.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ImportButton.Appearance.Options.UseFont = True
        Me.ImportButton.ImageOptions.Image = ImageResources.ManageCostImage()
        Me.ImportButton.Location = New System.Drawing.Point(9, 220)
        Me.ImportButton.Name = "ButtonEdit9"
        Me.ImportButton.Size = New System.Drawing.Size(138, 34)
        Me.ImportButton.TabIndex = 554
        Me.ImportButton.Text = "Manage Cost"
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(144, 175)
        Me.TotalLabel.Name = "LabelControl1"
        Me.TotalLabel.Size = New System.Drawing.Size(131, 13)
        Me.TotalLabel.TabIndex = 553
        Me.TotalLabel.Text = "Kode Pajak Pengeluaran"
        '
        'StatusLookUp
        '
        Me.StatusLookUp.Location = New System.Drawing.Point(144, 194)
        Me.StatusLookUp.Name = ""
        Me.StatusLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookUp.Properties.DropDownRows = 10
        Me.StatusLookUp.Properties.NullText = String.Empty
        Me.StatusLookUp.Size = New System.Drawing.Size(313, 20)
        Me.StatusLookUp.TabIndex = 552
        Me.StatusLookUp.ToolTip = ""
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusLabel.Appearance.Options.UseFont = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(144, 130)
        Me.StatusLabel.Name = "LabelControl3"
        Me.StatusLabel.Size = New System.Drawing.Size(138, 13)
        Me.StatusLabel.TabIndex = 551
        Me.StatusLabel.Text = "Nama Barang - Jasa - COA"
        '
        'RegionLookUp
        '
        Me.RegionLookUp.Location = New System.Drawing.Point(144, 149)
        Me.RegionLookUp.Name = ""
        Me.RegionLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookUp.Properties.DropDownRows = 10
        Me.RegionLookUp.Properties.NullText = String.Empty
        Me.RegionLookUp.Size = New System.Drawing.Size(313, 20)
        Me.RegionLookUp.TabIndex = 550
        Me.RegionLookUp.ToolTip = ""
        '
        'ProductSearchLookUp
        '
        Me.ProductSearchLookUp.EditValue = String.Empty
        Me.ProductSearchLookUp.Location = New System.Drawing.Point(144, 52)
        Me.ProductSearchLookUp.Name = "BarEditItem17"
        Me.ProductSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductSearchLookUp.Properties.NullText = String.Empty
        Me.ProductSearchLookUp.Properties.PopupView = Me.DetailGridView
        Me.ProductSearchLookUp.Size = New System.Drawing.Size(313, 20)
        Me.ProductSearchLookUp.TabIndex = 549
        '
        'DetailGridView
        '
        Me.DetailGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.DetailGridView.Name = "GridView7"
        Me.DetailGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'CountLabel
        '
        Me.CountLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountLabel.Appearance.Options.UseFont = True
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountLabel.Location = New System.Drawing.Point(9, 55)
        Me.CountLabel.Name = "LabelControl8"
        Me.CountLabel.Size = New System.Drawing.Size(49, 13)
        Me.CountLabel.TabIndex = 548
        Me.CountLabel.Text = "Item Name"
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.EditValue = True
        Me.EnableCheckBox.Location = New System.Drawing.Point(292, 105)
        Me.EnableCheckBox.Name = "ButtonEdit6"
        Me.EnableCheckBox.Properties.Caption = "Include PPN"
        Me.EnableCheckBox.Size = New System.Drawing.Size(144, 20)
        ToolTipTitleItem1.Text = "Include PPN"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Pilih jika Transaksi Pembelian Termasuk PPN"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.EnableCheckBox.SuperTip = SuperToolTip1
        Me.EnableCheckBox.TabIndex = 543
        '
        'StartTimeEdit
        '
        Me.StartTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.StartTimeEdit.Location = New System.Drawing.Point(234, 26)
        Me.StartTimeEdit.Name = "GridLookUpEdit1"
        Me.StartTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartTimeEdit.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.StartTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartTimeEdit.Size = New System.Drawing.Size(51, 20)
        Me.StartTimeEdit.TabIndex = 539
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(144, 26)
        Me.StartDateEdit.Name = ""
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = ""
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = ""
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = ""
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 538
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartLabel.Appearance.Options.UseFont = True
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartLabel.Location = New System.Drawing.Point(9, 29)
        Me.StartLabel.Name = "TextEdit2"
        Me.StartLabel.Size = New System.Drawing.Size(66, 13)
        Me.StartLabel.TabIndex = 547
        Me.StartLabel.Text = "PO No/Date"
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(9, 81)
        Me.DateLabel.Name = "GridLookUpEdit2"
        Me.DateLabel.Size = New System.Drawing.Size(103, 13)
        Me.DateLabel.TabIndex = 544
        Me.DateLabel.Text = "Keterangan (Max 12)"
        '
        'TimeLabel
        '
        Me.TimeLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TimeLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TimeLabel.Appearance.Options.UseFont = True
        Me.TimeLabel.Appearance.Options.UseForeColor = True
        Me.TimeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TimeLabel.Location = New System.Drawing.Point(9, 107)
        Me.TimeLabel.Name = "GridLookUpEdit3"
        Me.TimeLabel.Size = New System.Drawing.Size(50, 13)
        Me.TimeLabel.TabIndex = 546
        Me.TimeLabel.Text = "Jatuh Tempo"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(144, 78)
        Me.CategoryLookUp.Name = "GridLookUpEdit4"
        Me.CategoryLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.MaxLength = 12
        Me.CategoryLookUp.Properties.NullText = String.Empty
        Me.CategoryLookUp.Size = New System.Drawing.Size(142, 20)
        ToolTipTitleItem2.Text = "Include PPN"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CategoryLookUp.SuperTip = SuperToolTip2
        Me.CategoryLookUp.TabIndex = 541
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(144, 104)
        Me.TypeLookUp.Name = "GridLookUpEdit5"
        Me.TypeLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.MaxLength = 12
        Me.TypeLookUp.Properties.NullText = String.Empty
        Me.TypeLookUp.Size = New System.Drawing.Size(142, 20)
        Me.TypeLookUp.TabIndex = 542
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(819, 13)
        Me.SearchButton.Name = "GridLookUpEdit6"
        Me.SearchButton.Size = New System.Drawing.Size(23, 19)
        Me.SearchButton.TabIndex = 609
        Me.SearchButton.Text = "LookUpEdit3"
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(422, 12)
        Me.NameTextEdit.Name = "ButtonEdit2"
        Me.NameTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameTextEdit.Size = New System.Drawing.Size(395, 20)
        Me.NameTextEdit.TabIndex = 607
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(323, 15)
        Me.NameLabel.Name = "GridLookUpEdit8"
        Me.NameLabel.Size = New System.Drawing.Size(84, 13)
        Me.NameLabel.TabIndex = 608
        Me.NameLabel.Text = "DO By Items"
        '
        'ClearButton
        '
        Me.ClearButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.ClearButton.Location = New System.Drawing.Point(848, 13)
        Me.ClearButton.Name = "GridLookUpEdit7"
        Me.ClearButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearButton.TabIndex = 610
        Me.ClearButton.Text = "LookUpEdit3"
        '
        'SecondaryGrid
        '
        Me.SecondaryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SecondaryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SecondaryGrid.Location = New System.Drawing.Point(1, 141)
        Me.SecondaryGrid.MainView = Me.SecondaryGridView
        Me.SecondaryGrid.Name = "GridLookUpEdit9"
        Me.SecondaryGrid.Size = New System.Drawing.Size(381, 483)
        Me.SecondaryGrid.TabIndex = 611
        Me.SecondaryGrid.UseEmbeddedNavigator = True
        Me.SecondaryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SecondaryGridView})
        '
        'SecondaryGridView
        '
        Me.SecondaryGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondaryGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.SecondaryGridView.Appearance.GroupRow.Options.UseFont = True
        Me.SecondaryGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.SecondaryGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondaryGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SecondaryGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SecondaryGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondaryGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SecondaryGridView.Appearance.Row.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondaryGridView.Appearance.Row.Options.UseFont = True
        Me.SecondaryGridView.ColumnPanelRowHeight = 10
        Me.SecondaryGridView.GridControl = Me.SecondaryGrid
        Me.SecondaryGridView.IndicatorWidth = 35
        Me.SecondaryGridView.Name = "GridView9"
        Me.SecondaryGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondaryGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SecondaryGridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.SecondaryGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.SecondaryGridView.OptionsSelection.MultiSelect = True
        Me.SecondaryGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.SecondaryGridView.OptionsView.EnableAppearanceOddRow = True
        Me.SecondaryGridView.OptionsView.RowAutoHeight = True
        Me.SecondaryGridView.OptionsView.ShowAutoFilterRow = True
        Me.SecondaryGridView.OptionsView.ShowGroupPanel = False
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.BitmapResource050()
        Me.ExportButton.Location = New System.Drawing.Point(10, 7)
        Me.ExportButton.Name = "GridLookUpEdit10"
        Me.ExportButton.Size = New System.Drawing.Size(103, 31)
        Me.ExportButton.TabIndex = 612
        Me.ExportButton.Text = "Barang Masuk"
        '
        'ModeLabel
        '
        Me.ModeLabel.Appearance.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ModeLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ModeLabel.Appearance.Options.UseFont = True
        Me.ModeLabel.Appearance.Options.UseForeColor = True
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(170, 16)
        Me.ModeLabel.Name = "GridLookUpEdit11"
        Me.ModeLabel.Size = New System.Drawing.Size(49, 13)
        Me.ModeLabel.TabIndex = 614
        Me.ModeLabel.Text = "Doc. Ref"
        '
        'ModeLookUp
        '
        Me.ModeLookUp.Location = New System.Drawing.Point(236, 12)
        Me.ModeLookUp.Name = "GridLookUpEdit12"
        Me.ModeLookUp.Properties.BestFitRowCount = 100
        Me.ModeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeLookUp.Properties.DropDownRows = 10
        Me.ModeLookUp.Properties.NullText = String.Empty
        Me.ModeLookUp.Properties.ValidateOnEnterKey = True
        Me.ModeLookUp.Size = New System.Drawing.Size(65, 20)
        Me.ModeLookUp.TabIndex = 613
        '
        'KeyGrid
        '
        Me.KeyGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.KeyGrid.Location = New System.Drawing.Point(388, 425)
        Me.KeyGrid.MainView = Me.KeyGridView
        Me.KeyGrid.Name = "GridLookUpEdit13"
        Me.KeyGrid.Size = New System.Drawing.Size(265, 199)
        Me.KeyGrid.TabIndex = 615
        Me.KeyGrid.UseEmbeddedNavigator = True
        Me.KeyGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.KeyGridView})
        '
        'KeyGridView
        '
        Me.KeyGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.KeyGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.KeyGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.KeyGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.KeyGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.KeyGridView.ColumnPanelRowHeight = 25
        Me.KeyGridView.GridControl = Me.KeyGrid
        Me.KeyGridView.Name = "GridView8"
        Me.KeyGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.KeyGridView.OptionsSelection.MultiSelect = True
        Me.KeyGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.KeyGridView.OptionsView.EnableAppearanceOddRow = True
        Me.KeyGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.KeyGridView.OptionsView.RowAutoHeight = True
        Me.KeyGridView.OptionsView.ShowGroupPanel = False
        '
        'AlertLabel
        '
        Me.AlertLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AlertLabel.Appearance.Options.UseForeColor = True
        Me.AlertLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AlertLabel.Location = New System.Drawing.Point(543, 406)
        Me.AlertLabel.Name = "GridLookUpEdit14"
        Me.AlertLabel.Size = New System.Drawing.Size(0, 13)
        Me.AlertLabel.TabIndex = 616
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.WarningLabel.Location = New System.Drawing.Point(471, 406)
        Me.WarningLabel.Name = "LabelControl44"
        Me.WarningLabel.Size = New System.Drawing.Size(55, 13)
        Me.WarningLabel.TabIndex = 617
        Me.WarningLabel.Text = "Detail Purchase Order"
        '
        'AutoSaveCheck
        '
        Me.AutoSaveCheck.Location = New System.Drawing.Point(388, 401)
        Me.AutoSaveCheck.Name = "GridLookUpEdit15"
        Me.AutoSaveCheck.Properties.Caption = "Biaya Kirim"
        Me.AutoSaveCheck.Size = New System.Drawing.Size(71, 20)
        Me.AutoSaveCheck.TabIndex = 619
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 20000
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Location = New System.Drawing.Point(658, 428)
        Me.InfoLabel.Name = "Label4"
        Me.InfoLabel.Size = New System.Drawing.Size(153, 13)
        Me.InfoLabel.TabIndex = 620
        Me.InfoLabel.Text = "Diskon Header (Konfirmasi)"
        '
        'IntervalSpin
        '
        Me.IntervalSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IntervalSpin.Location = New System.Drawing.Point(659, 444)
        Me.IntervalSpin.Name = "SpinEdit2"
        Me.IntervalSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.IntervalSpin.Properties.Mask.EditMask = "###,###,###,###,###.##"
        Me.IntervalSpin.Size = New System.Drawing.Size(58, 20)
        ToolTipTitleItem3.Text = "Include PPN"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Klik tombol tersebut untuk melakukan konfirmasi password sebelum melakukan input " &
    "nilai diskon"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.IntervalSpin.SuperTip = SuperToolTip3
        Me.IntervalSpin.TabIndex = 621
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = resources.GetObject("")
        Me.LogoPicture.Location = New System.Drawing.Point(119, 7)
        Me.LogoPicture.Name = "CheckEdit1"
        Me.LogoPicture.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.LogoPicture.Size = New System.Drawing.Size(35, 31)
        Me.LogoPicture.TabIndex = 622
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(658, 475)
        Me.VersionLabel.Name = "Label6"
        Me.VersionLabel.Size = New System.Drawing.Size(220, 13)
        Me.VersionLabel.TabIndex = 623
        Me.VersionLabel.Text = ""
        '
        'LimitSpin
        '
        Me.LimitSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.LimitSpin.Location = New System.Drawing.Point(659, 491)
        Me.LimitSpin.Name = "SpinEdit1"
        Me.LimitSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LimitSpin.Properties.Mask.EditMask = "###,###,###,###,###.##"
        Me.LimitSpin.Size = New System.Drawing.Size(58, 20)
        ToolTipTitleItem5.Text = "Include PPN"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Nilai Potongan Pajak"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.LimitSpin.SuperTip = SuperToolTip4
        Me.LimitSpin.TabIndex = 624
        '
        'EntryForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(883, 626)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.LimitSpin)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.IntervalSpin)
        Me.Controls.Add(Me.AutoSaveCheck)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.AlertLabel)
        Me.Controls.Add(Me.KeyGrid)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.ModeLookUp)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.SecondaryGrid)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.NameTextEdit)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.MainGrid)
        Me.Name = "PembelianBarang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Pembelian Piutang"
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoSaveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntervalSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
