Partial Class DataImportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataImportForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupPanel = New DevExpress.XtraEditors.GroupControl()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DefaultCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TestCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoLoadCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowPasswordCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserBox = New DevExpress.XtraEditors.TextEdit()
        Me.ClearUserButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.ClearPasswordButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathBox = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FileGrid = New DevExpress.XtraGrid.GridControl()
        Me.FileGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RememberCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ConnectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.BrowseBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ConnectBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearPasswordBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearUserBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CancelBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.VersionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WaitPanel = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.HelpButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel.SuspendLayout()
        CType(Me.DefaultCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoLoadCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowPasswordCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel
        '
        Me.GroupPanel.Controls.Add(Me.ExitButton)
        Me.GroupPanel.Controls.Add(Me.DefaultCheck)
        Me.GroupPanel.Controls.Add(Me.ResetButton)
        Me.GroupPanel.Controls.Add(Me.TestCheck)
        Me.GroupPanel.Controls.Add(Me.AutoLoadCheck)
        Me.GroupPanel.Controls.Add(Me.ShowPasswordCheck)
        Me.GroupPanel.Controls.Add(Me.UserLabel)
        Me.GroupPanel.Controls.Add(Me.UserBox)
        Me.GroupPanel.Controls.Add(Me.ClearUserButton)
        Me.GroupPanel.Controls.Add(Me.PasswordLabel)
        Me.GroupPanel.Controls.Add(Me.PasswordBox)
        Me.GroupPanel.Controls.Add(Me.ClearPasswordButton)
        Me.GroupPanel.Controls.Add(Me.PathLabel)
        Me.GroupPanel.Controls.Add(Me.PathBox)
        Me.GroupPanel.Controls.Add(Me.BrowseButton)
        Me.GroupPanel.Location = New System.Drawing.Point(12, 57)
        Me.GroupPanel.Name = "GroupControl1"
        Me.GroupPanel.Size = New System.Drawing.Size(598, 142)
        Me.GroupPanel.TabIndex = 261
        Me.GroupPanel.Text = "Điều kiện dò tìm"
        '
        'ExitButton
        '
        Me.ExitButton.ImageOptions.Image = ImageResources.GetSelectAllBitmap()
        Me.ExitButton.Location = New System.Drawing.Point(570, 71)
        Me.ExitButton.Name = "SimpleButton6"
        Me.ExitButton.Size = New System.Drawing.Size(23, 19)
        Me.ExitButton.TabIndex = 543
        Me.ExitButton.Text = "..."
        Me.ExitButton.ToolTip = "Chọn tất cả"
        '
        'DefaultCheck
        '
        Me.DefaultCheck.EditValue = True
        Me.DefaultCheck.Location = New System.Drawing.Point(13, 112)
        Me.DefaultCheck.Name = "ChckCode3"
        Me.DefaultCheck.Properties.Caption = "Đơn đục lỗ"
        Me.DefaultCheck.Size = New System.Drawing.Size(110, 20)
        Me.DefaultCheck.TabIndex = 542
        '
        'ResetButton
        '
        Me.ResetButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(570, 34)
        Me.ResetButton.Name = "SimpleButton8"
        Me.ResetButton.Size = New System.Drawing.Size(23, 19)
        Me.ResetButton.TabIndex = 541
        Me.ResetButton.Text = "..."
        '
        'TestCheck
        '
        Me.TestCheck.Location = New System.Drawing.Point(320, 112)
        Me.TestCheck.Name = "CheckEdit6"
        Me.TestCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TestCheck.Properties.Appearance.Options.UseForeColor = True
        Me.TestCheck.Properties.Caption = "Kho"
        Me.TestCheck.Size = New System.Drawing.Size(71, 20)
        ToolTipTitleItem1.Text = "Kho"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TestCheck.SuperTip = SuperToolTip1
        Me.TestCheck.TabIndex = 540
        '
        'AutoLoadCheck
        '
        Me.AutoLoadCheck.EditValue = True
        Me.AutoLoadCheck.Location = New System.Drawing.Point(226, 112)
        Me.AutoLoadCheck.Name = "CheckEdit10"
        Me.AutoLoadCheck.Properties.Caption = "Ngừng BH"
        Me.AutoLoadCheck.Size = New System.Drawing.Size(66, 20)
        Me.AutoLoadCheck.TabIndex = 539
        '
        'ShowPasswordCheck
        '
        Me.ShowPasswordCheck.EditValue = True
        Me.ShowPasswordCheck.Location = New System.Drawing.Point(137, 112)
        Me.ShowPasswordCheck.Name = "CheckEdit9"
        Me.ShowPasswordCheck.Properties.Caption = "Bản lẻ"
        Me.ShowPasswordCheck.Size = New System.Drawing.Size(63, 20)
        Me.ShowPasswordCheck.TabIndex = 538
        '
        'UserLabel
        '
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UserLabel.Location = New System.Drawing.Point(15, 89)
        Me.UserLabel.Name = "LabelControl3"
        Me.UserLabel.Size = New System.Drawing.Size(118, 13)
        Me.UserLabel.TabIndex = 269
        Me.UserLabel.Text = "Đơn vị chủ quản (A.Ch)"
        '
        'UserBox
        '
        Me.UserBox.Location = New System.Drawing.Point(139, 86)
        Me.UserBox.Name = "TextEdit1"
        Me.UserBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UserBox.Size = New System.Drawing.Size(404, 20)
        Me.UserBox.TabIndex = 267
        '
        'ClearUserButton
        '
        Me.ClearUserButton.Location = New System.Drawing.Point(543, 86)
        Me.ClearUserButton.Name = "SimpleButton3"
        Me.ClearUserButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearUserButton.TabIndex = 268
        Me.ClearUserButton.Text = "..."
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PasswordLabel.Location = New System.Drawing.Point(15, 63)
        Me.PasswordLabel.Name = "LabelControl4"
        Me.PasswordLabel.Size = New System.Drawing.Size(108, 13)
        Me.PasswordLabel.TabIndex = 266
        Me.PasswordLabel.Text = "Kho bản lẻ (A.GC5)"
        '
        'PasswordBox
        '
        Me.PasswordBox.Location = New System.Drawing.Point(139, 60)
        Me.PasswordBox.Name = "TextEdit8"
        Me.PasswordBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PasswordBox.Size = New System.Drawing.Size(404, 20)
        Me.PasswordBox.TabIndex = 264
        '
        'ClearPasswordButton
        '
        Me.ClearPasswordButton.Location = New System.Drawing.Point(543, 60)
        Me.ClearPasswordButton.Name = "SimpleButton9"
        Me.ClearPasswordButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearPasswordButton.TabIndex = 265
        Me.ClearPasswordButton.Text = "..."
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(15, 37)
        Me.PathLabel.Name = "LabelControl1"
        Me.PathLabel.Size = New System.Drawing.Size(86, 13)
        Me.PathLabel.TabIndex = 263
        Me.PathLabel.Text = "Mã sản phẩm"
        '
        'PathBox
        '
        Me.PathBox.Location = New System.Drawing.Point(139, 34)
        Me.PathBox.Name = "TextEdit4"
        Me.PathBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathBox.Size = New System.Drawing.Size(404, 20)
        Me.PathBox.TabIndex = 27
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(543, 34)
        Me.BrowseButton.Name = "SimpleButton1"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 28
        Me.BrowseButton.Text = "..."
        '
        'BrowseDialog
        '
        Me.BrowseDialog.RestoreDirectory = True
        '
        'FileGrid
        '
        Me.FileGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FileGrid.Location = New System.Drawing.Point(12, 247)
        Me.FileGrid.MainView = Me.FileGridView
        Me.FileGrid.Name = "GridControl_Main"
        Me.FileGrid.Size = New System.Drawing.Size(794, 277)
        Me.FileGrid.TabIndex = 536
        Me.FileGrid.UseEmbeddedNavigator = True
        Me.FileGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileGridView})
        '
        'FileGridView
        '
        Me.FileGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.FileGridView.Appearance.GroupRow.Options.UseFont = True
        Me.FileGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.FileGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FileGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FileGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.Row.Options.UseFont = True
        Me.FileGridView.ColumnPanelRowHeight = 23
        Me.FileGridView.GridControl = Me.FileGrid
        Me.FileGridView.IndicatorWidth = 43
        Me.FileGridView.Name = "GridView_Main"
        Me.FileGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileGridView.OptionsBehavior.Editable = False
        Me.FileGridView.OptionsBehavior.[ReadOnly] = True
        Me.FileGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.FileGridView.OptionsSelection.MultiSelect = True
        Me.FileGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.FileGridView.OptionsView.EnableAppearanceOddRow = True
        Me.FileGridView.OptionsView.RowAutoHeight = True
        Me.FileGridView.OptionsView.ShowGroupPanel = False
        '
        'RememberCheck
        '
        Me.RememberCheck.EditValue = True
        Me.RememberCheck.Location = New System.Drawing.Point(58, 217)
        Me.RememberCheck.Name = "CheckAllBill"
        Me.RememberCheck.Properties.Caption = "Chọn tất cả"
        Me.RememberCheck.Size = New System.Drawing.Size(132, 20)
        Me.RememberCheck.TabIndex = 537
        '
        'ConnectButton
        '
        Me.ConnectButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConnectButton.Appearance.Options.UseFont = True
        Me.ConnectButton.ImageOptions.Image = ImageResources.GetBitmap070()
        Me.ConnectButton.Location = New System.Drawing.Point(619, 167)
        Me.ConnectButton.Name = "SimpleButton7"
        Me.ConnectButton.Size = New System.Drawing.Size(138, 32)
        Me.ConnectButton.TabIndex = 538
        Me.ConnectButton.Text = "Chuyển kho"
        '
        'CancelButton2
        '
        Me.CancelButton2.ImageOptions.Image = ImageResources.GetBitmap0542()
        Me.CancelButton2.Location = New System.Drawing.Point(19, 210)
        Me.CancelButton2.Name = "SimpleButton14"
        Me.CancelButton2.Size = New System.Drawing.Size(33, 31)
        Me.CancelButton2.TabIndex = 539
        Me.CancelButton2.ToolTip = "Xuất dữ liệu "
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(225, 201)
        Me.StatusLabel.Name = "LabelControl13"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 541
        '
        'LoadProgress
        '
        Me.LoadProgress.Location = New System.Drawing.Point(196, 220)
        Me.LoadProgress.Name = "ProgressBarControl_Main"
        Me.LoadProgress.Properties.PercentView = False
        Me.LoadProgress.Properties.ShowTitle = True
        Me.LoadProgress.Properties.Step = 1
        Me.LoadProgress.Size = New System.Drawing.Size(359, 21)
        Me.LoadProgress.TabIndex = 540
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.ToolsBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.VersionItem, Me.BrowseBarItem, Me.ConnectBarItem, Me.ClearPasswordBarItem, Me.ClearUserBarItem, Me.CancelBarItem})
        Me.MainBarManager.MainMenu = Me.ToolsBar
        Me.MainBarManager.MaxItemId = 7
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Tools"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 1
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BrowseBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ConnectBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearPasswordBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearUserBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CancelBarItem)})
        Me.MainBar.Text = "Tools"
        '
        'BrowseBarItem
        '
        Me.BrowseBarItem.Caption = "Từ điển"
        Me.BrowseBarItem.Id = 2
        Me.BrowseBarItem.ImageOptions.Image = ImageResources.BitmapResource040()
        Me.BrowseBarItem.Name = "BarButtonItem10"
        Me.BrowseBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ConnectBarItem
        '
        Me.ConnectBarItem.Caption = "Câu hỏi hay gặp"
        Me.ConnectBarItem.Id = 3
        Me.ConnectBarItem.ImageOptions.Image = ImageResources.GetBitmap58()
        Me.ConnectBarItem.Name = "BarButtonItem2"
        Me.ConnectBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ClearPasswordBarItem
        '
        Me.ClearPasswordBarItem.Caption = "Đơn đục lỗ"
        Me.ClearPasswordBarItem.Id = 4
        Me.ClearPasswordBarItem.ImageOptions.Image = ImageResources.GetBitmap58()
        Me.ClearPasswordBarItem.Name = "BT_Home"
        Me.ClearPasswordBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ClearUserBarItem
        '
        Me.ClearUserBarItem.Caption = "Bảng báo giá"
        Me.ClearUserBarItem.Id = 5
        Me.ClearUserBarItem.ImageOptions.Image = ImageResources.GetBitmap084()
        Me.ClearUserBarItem.Name = "BT_Export_Excel"
        Me.ClearUserBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CancelBarItem
        '
        Me.CancelBarItem.Caption = "Upload data"
        Me.CancelBarItem.Id = 6
        Me.CancelBarItem.ImageOptions.Image = ImageResources.GetBitmap1164()
        Me.CancelBarItem.Name = "BT_Import_Excel"
        Me.CancelBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = "Main menu"
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 0
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.OptionsBar.MultiLine = True
        Me.ToolsBar.OptionsBar.UseWholeRow = True
        Me.ToolsBar.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.VersionItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'VersionItem
        '
        Me.VersionItem.Id = 1
        Me.VersionItem.ImageOptions.Image = CType(resources.GetObject("lbDem.ImageOptions.Image"), System.Drawing.Image)
        Me.VersionItem.Name = "lbDem"
        Me.VersionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(818, 45)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftDock.Location = New System.Drawing.Point(0, 527)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(818, 26)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.RightDock.Location = New System.Drawing.Point(0, 45)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 482)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDock.Location = New System.Drawing.Point(818, 45)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(0, 482)
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.SaveButton.Location = New System.Drawing.Point(619, 135)
        Me.SaveButton.Name = "SimpleButton2"
        Me.SaveButton.Size = New System.Drawing.Size(138, 28)
        Me.SaveButton.TabIndex = 563
        Me.SaveButton.Text = "Xử lý"
        Me.SaveButton.Visible = False
        '
        'WaitPanel
        '
        Me.WaitPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.WaitPanel.Appearance.Options.UseBackColor = True
        Me.WaitPanel.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.WaitPanel.AppearanceCaption.Options.UseFont = True
        Me.WaitPanel.AppearanceDescription.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.WaitPanel.AppearanceDescription.Options.UseFont = True
        Me.WaitPanel.Caption = "Loading..."
        Me.WaitPanel.Description = ""
        Me.WaitPanel.ImageHorzOffset = 20
        Me.WaitPanel.Location = New System.Drawing.Point(555, 205)
        Me.WaitPanel.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.WaitPanel.Name = "ProgressPanel1"
        Me.WaitPanel.Size = New System.Drawing.Size(251, 36)
        Me.WaitPanel.TabIndex = 568
        Me.WaitPanel.Text = "ProgressPanel1"
        Me.WaitPanel.Visible = False
        '
        'HelpButton2
        '
        Me.HelpButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HelpButton2.Appearance.Options.UseFont = True
        Me.HelpButton2.ImageOptions.Image = ImageResources.GetBitmap1213()
        Me.HelpButton2.Location = New System.Drawing.Point(619, 94)
        Me.HelpButton2.Name = "SimpleButton10"
        Me.HelpButton2.Size = New System.Drawing.Size(187, 32)
        Me.HelpButton2.TabIndex = 573
        Me.HelpButton2.Text = "Chèn nhãn sp (K97)"
        '
        'DataImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 553)
        Me.Controls.Add(Me.HelpButton2)
        Me.Controls.Add(Me.WaitPanel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.LoadProgress)
        Me.Controls.Add(Me.CancelButton2)
        Me.Controls.Add(Me.ConnectButton)
        Me.Controls.Add(Me.RememberCheck)
        Me.Controls.Add(Me.FileGrid)
        Me.Controls.Add(Me.GroupPanel)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "f_PriceRule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chèn Nhãn Sản Phẩm"
        CType(Me.GroupPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel.ResumeLayout(False)
        Me.GroupPanel.PerformLayout()
        CType(Me.DefaultCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoLoadCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowPasswordCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
