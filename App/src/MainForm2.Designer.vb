Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm2))
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.MainSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.TopSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DetailSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SidePanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.DetailPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.RightSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.BottomSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.FilterPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SerialEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Icon = New DevExpress.XtraEditors.PictureEdit()
        Me.DescriptionMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ModifiedLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Thumbnail = New DevExpress.XtraEditors.PictureEdit()
        Me.Preview = New DevExpress.XtraEditors.PictureEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SideSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.FooterPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.HeaderPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.ListSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ActionPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.FilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ContentPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AutoSaveTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.MainTabPage.SuspendLayout()
        CType(Me.MainSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplit.Panel1.SuspendLayout()
        CType(Me.MainSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplit.Panel2.SuspendLayout()
        Me.MainSplit.SuspendLayout()
        CType(Me.TopSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopSplit.Panel1.SuspendLayout()
        CType(Me.TopSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopSplit.Panel2.SuspendLayout()
        Me.TopSplit.SuspendLayout()
        CType(Me.DetailSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailSplit.Panel1.SuspendLayout()
        CType(Me.DetailSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailSplit.Panel2.SuspendLayout()
        Me.DetailSplit.SuspendLayout()
        CType(Me.RightSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightSplit.Panel1.SuspendLayout()
        CType(Me.RightSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightSplit.Panel2.SuspendLayout()
        Me.RightSplit.SuspendLayout()
        CType(Me.BottomSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomSplit.Panel1.SuspendLayout()
        CType(Me.BottomSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomSplit.Panel2.SuspendLayout()
        Me.BottomSplit.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowMenu.SuspendLayout()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterSplit.Panel1.SuspendLayout()
        CType(Me.FilterSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterSplit.Panel2.SuspendLayout()
        Me.FilterSplit.SuspendLayout()
        CType(Me.SerialEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Thumbnail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Preview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideSplit.Panel1.SuspendLayout()
        CType(Me.SideSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideSplit.Panel2.SuspendLayout()
        Me.SideSplit.SuspendLayout()
        CType(Me.ListSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListSplit.Panel1.SuspendLayout()
        CType(Me.ListSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListSplit.Panel2.SuspendLayout()
        Me.ListSplit.SuspendLayout()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        SuspendLayout()
        ' 
        ' MainTabs
        ' 
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainTabs.Name = "XtraTabControl1"
        Me.MainTabs.SelectedTabPage = Me.MainTabPage
        Me.MainTabs.Size = New System.Drawing.Size(1161, 896)
        Me.MainTabs.TabIndex = 0
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTabPage, Me.SecondTabPage})
        ' 
        ' MainTabPage
        ' 
        Me.MainTabPage.Controls.Add(Me.MainSplit)
        Me.MainTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainTabPage.Name = "XtraTabPage1"
        Me.MainTabPage.Size = New System.Drawing.Size(1159, 866)
        Me.MainTabPage.Text = "Giao diện nhân viên"
        ' 
        ' MainSplit
        ' 
        Me.MainSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplit.Horizontal = False
        Me.MainSplit.Location = New System.Drawing.Point(0, 0)
        Me.MainSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainSplit.Name = "SplitContainerControl1"
        Me.MainSplit.Panel1.Controls.Add(Me.TopSplit)
        Me.MainSplit.Panel1.Text = "Panel1"
        Me.MainSplit.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.MainSplit.Panel2.Controls.Add(Me.ListSplit)
        Me.MainSplit.Panel2.Text = "Panel2"
        Me.MainSplit.Size = New System.Drawing.Size(1159, 866)
        Me.MainSplit.SplitterPosition = 737
        Me.MainSplit.TabIndex = 0
        Me.MainSplit.Text = "SplitContainerControl1"
        ' 
        ' TopSplit
        ' 
        Me.TopSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopSplit.Location = New System.Drawing.Point(0, 0)
        Me.TopSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopSplit.Name = "SplitContainerControl2"
        Me.TopSplit.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TopSplit.Panel1.Controls.Add(Me.DetailSplit)
        Me.TopSplit.Panel1.Text = "Panel1"
        Me.TopSplit.Panel2.Controls.Add(Me.RightSplit)
        Me.TopSplit.Panel2.Text = "Panel2"
        Me.TopSplit.Size = New System.Drawing.Size(1159, 737)
        Me.TopSplit.SplitterPosition = 285
        Me.TopSplit.TabIndex = 0
        Me.TopSplit.Text = "SplitContainerControl2"
        ' 
        ' DetailSplit
        ' 
        Me.DetailSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailSplit.Horizontal = False
        Me.DetailSplit.Location = New System.Drawing.Point(0, 0)
        Me.DetailSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailSplit.Name = "SplitContainerControl4"
        Me.DetailSplit.Panel1.Controls.Add(Me.SidePanel)
        Me.DetailSplit.Panel1.Text = "Panel1"
        Me.DetailSplit.Panel2.Controls.Add(Me.DetailPanel)
        Me.DetailSplit.Panel2.Text = "Panel2"
        Me.DetailSplit.Size = New System.Drawing.Size(281, 733)
        Me.DetailSplit.SplitterPosition = 187
        Me.DetailSplit.TabIndex = 2
        Me.DetailSplit.Text = "SplitContainerControl4"
        ' 
        ' SidePanel
        ' 
        Me.SidePanel.AutoScroll = True
        Me.SidePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SidePanel.Location = New System.Drawing.Point(0, 0)
        Me.SidePanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SidePanel.Name = "FlowLayoutPanel2"
        Me.SidePanel.Size = New System.Drawing.Size(281, 187)
        Me.SidePanel.TabIndex = 1
        ' 
        ' DetailPanel
        ' 
        Me.DetailPanel.AutoScroll = True
        Me.DetailPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailPanel.Location = New System.Drawing.Point(0, 0)
        Me.DetailPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailPanel.Name = "DetailPanel"
        Me.DetailPanel.Size = New System.Drawing.Size(281, 534)
        Me.DetailPanel.TabIndex = 2
        ' 
        ' RightSplit
        ' 
        Me.RightSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightSplit.Location = New System.Drawing.Point(0, 0)
        Me.RightSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightSplit.Name = "SplitContainerControl5"
        Me.RightSplit.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.RightSplit.Panel1.Controls.Add(Me.BottomSplit)
        Me.RightSplit.Panel1.Text = "Panel1"
        Me.RightSplit.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.RightSplit.Panel2.Controls.Add(Me.SideSplit)
        Me.RightSplit.Panel2.Text = "Panel2"
        Me.RightSplit.Size = New System.Drawing.Size(862, 737)
        Me.RightSplit.SplitterPosition = 566
        Me.RightSplit.TabIndex = 0
        Me.RightSplit.Text = "SplitContainerControl5"
        ' 
        ' BottomSplit
        ' 
        Me.BottomSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BottomSplit.Horizontal = False
        Me.BottomSplit.Location = New System.Drawing.Point(0, 0)
        Me.BottomSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomSplit.Name = "SplitContainerControl9"
        Me.BottomSplit.Panel1.Controls.Add(Me.TitleEdit)
        Me.BottomSplit.Panel1.Controls.Add(Me.FilterLabel)
        Me.BottomSplit.Panel1.Controls.Add(Me.CodeEdit)
        Me.BottomSplit.Panel1.Controls.Add(Me.ItemsGrid)
        Me.BottomSplit.Panel1.Controls.Add(Me.SearchEdit)
        Me.BottomSplit.Panel1.Text = "Panel1"
        Me.BottomSplit.Panel2.Controls.Add(Me.FilterSplit)
        Me.BottomSplit.Panel2.Text = "Panel2"
        Me.BottomSplit.Size = New System.Drawing.Size(562, 733)
        Me.BottomSplit.SplitterPosition = 385
        Me.BottomSplit.TabIndex = 0
        Me.BottomSplit.Text = "SplitContainerControl9"
        ' 
        ' TitleEdit
        ' 
        Me.TitleEdit.EditValue = String.Empty
        Me.TitleEdit.Location = New System.Drawing.Point(156, 1)
        Me.TitleEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TitleEdit.Name = "LabelControl70"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.AutoHeight = False
        Me.TitleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TitleEdit.Properties.NullText = "00:00.00"
        Me.TitleEdit.Properties.NullValuePrompt = "00:00.00"
        Me.TitleEdit.Size = New System.Drawing.Size(93, 32)
        Me.TitleEdit.TabIndex = 98
        Me.TitleEdit.TabStop = False
        ' 
        ' FilterLabel
        ' 
        Me.FilterLabel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.FilterLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.FilterLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FilterLabel.Appearance.Options.UseFont = True
        Me.FilterLabel.Appearance.Options.UseForeColor = True
        Me.FilterLabel.Appearance.Options.UseTextOptions = True
        Me.FilterLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FilterLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(260, 4)
        Me.FilterLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterLabel.Name = "LabelControl29"
        Me.FilterLabel.Size = New System.Drawing.Size(134, 36)
        Me.FilterLabel.TabIndex = 97
        Me.FilterLabel.Text = "Giờ hiện tại: "
        ' 
        ' CodeEdit
        ' 
        Me.CodeEdit.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.CodeEdit.EditValue = "00:00"
        Me.CodeEdit.Location = New System.Drawing.Point(401, 1)
        Me.CodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeEdit.Name = "LabelControl71"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.CodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeEdit.Properties.AutoHeight = False
        Me.CodeEdit.Properties.BeepOnError = True
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.CodeEdit.Properties.MaskSettings.Set("MaskType", "Numeric")
        Me.CodeEdit.Properties.MaskSettings.Set("useAdvancingCaret", False)
        Me.CodeEdit.Properties.MaskSettings.Set("EditMask", "n0")
        Me.CodeEdit.Properties.NullText = "0"
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Properties.ValidateOnEnterKey = True
        Me.CodeEdit.Size = New System.Drawing.Size(157, 39)
        Me.CodeEdit.TabIndex = 96
        Me.CodeEdit.TabStop = False
        ' 
        ' ItemsGrid
        ' 
        Me.ItemsGrid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ItemsGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ItemsGrid.ContextMenuStrip = Me.RowMenu
        Me.ItemsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemsGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemsGrid.Location = New System.Drawing.Point(0, 48)
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.ItemsGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemsGrid.Name = "GridControl1"
        Me.ItemsGrid.Size = New System.Drawing.Size(562, 337)
        Me.ItemsGrid.TabIndex = 15
        Me.ItemsGrid.TabStop = False
        Me.ItemsGrid.UseEmbeddedNavigator = True
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsGridView})
        ' 
        ' RowMenu
        ' 
        Me.RowMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.RowMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.MenuSeparator, Me.DeleteMenuItem, Me.RefreshMenuItem})
        Me.RowMenu.Name = "ContextMenuStrip1"
        Me.RowMenu.Size = New System.Drawing.Size(204, 88)
        ' 
        ' OpenMenuItem
        ' 
        Me.OpenMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenMenuItem.Name = "ItemThemSanPham"
        Me.OpenMenuItem.Size = New System.Drawing.Size(203, 26)
        Me.OpenMenuItem.Text = "Thêm sản phẩm"
        ' 
        ' MenuSeparator
        ' 
        Me.MenuSeparator.Name = "ToolStripSeparator3"
        Me.MenuSeparator.Size = New System.Drawing.Size(200, 6)
        ' 
        ' DeleteMenuItem
        ' 
        Me.DeleteMenuItem.Image = ImageResources.GetBitmap085()
        Me.DeleteMenuItem.Name = "ItemViewOrderSProduct"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(203, 26)
        Me.DeleteMenuItem.Text = "Xóa sản phẩm"
        ' 
        ' RefreshMenuItem
        ' 
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap091()
        Me.RefreshMenuItem.Name = "ViewProductChax"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(203, 26)
        Me.RefreshMenuItem.Text = "Cho phép chạy"
        ' 
        ' ItemsGridView
        ' 
        Me.ItemsGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.ItemsGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ItemsGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ItemsGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ItemsGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.ItemsGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemsGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemsGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemsGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ItemsGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.ItemsGridView.Appearance.Row.Options.UseFont = True
        Me.ItemsGridView.ColumnPanelRowHeight = 37
        Me.ItemsGridView.DetailHeight = 431
        Me.ItemsGridView.GridControl = Me.ItemsGrid
        Me.ItemsGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.ItemsGridView.IndicatorWidth = 31
        Me.ItemsGridView.Name = "GridView1"
        Me.ItemsGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemsGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ItemsGridView.OptionsSelection.MultiSelect = True
        Me.ItemsGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ItemsGridView.OptionsView.RowAutoHeight = True
        Me.ItemsGridView.OptionsView.ShowGroupPanel = False
        ' 
        ' SearchEdit
        ' 
        Me.SearchEdit.EditValue = String.Empty
        Me.SearchEdit.Location = New System.Drawing.Point(2, 1)
        Me.SearchEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchEdit.Name = "txtTokenKms"
        Me.SearchEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.SearchEdit.Properties.Appearance.Image = ImageResources.GetBitmap893()
        Me.SearchEdit.Properties.Appearance.Options.UseFont = True
        Me.SearchEdit.Properties.Appearance.Options.UseImage = True
        Me.SearchEdit.Properties.AutoHeight = False
        Me.SearchEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SearchEdit.Properties.NullText = "Mã gói"
        Me.SearchEdit.Properties.NullValuePrompt = "Mã gói"
        Me.SearchEdit.Size = New System.Drawing.Size(149, 32)
        Me.SearchEdit.TabIndex = 0
        ' 
        ' FilterSplit
        ' 
        Me.FilterSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilterSplit.Horizontal = False
        Me.FilterSplit.Location = New System.Drawing.Point(0, 0)
        Me.FilterSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterSplit.Name = "SplitContainerControl7"
        Me.FilterSplit.Panel1.Controls.Add(Me.FilterPanel)
        Me.FilterSplit.Panel1.Text = "Panel1"
        Me.FilterSplit.Panel2.Controls.Add(Me.SaveButton)
        Me.FilterSplit.Panel2.Controls.Add(Me.SerialEdit)
        Me.FilterSplit.Panel2.Controls.Add(Me.Icon)
        Me.FilterSplit.Panel2.Controls.Add(Me.DescriptionMemo)
        Me.FilterSplit.Panel2.Controls.Add(Me.ModifiedLabel)
        Me.FilterSplit.Panel2.Controls.Add(Me.Thumbnail)
        Me.FilterSplit.Panel2.Controls.Add(Me.Preview)
        Me.FilterSplit.Panel2.Controls.Add(Me.StatusLabel)
        Me.FilterSplit.Panel2.Controls.Add(Me.PathEdit)
        Me.FilterSplit.Panel2.Controls.Add(Me.CountLabel)
        Me.FilterSplit.Panel2.Controls.Add(Me.NotesEdit)
        Me.FilterSplit.Panel2.Controls.Add(Me.NameEdit)
        Me.FilterSplit.Panel2.Controls.Add(Me.NameLabel)
        Me.FilterSplit.Panel2.Controls.Add(Me.ApplyButton)
        Me.FilterSplit.Panel2.Controls.Add(Me.CountEdit)
        Me.FilterSplit.Panel2.Text = "Panel2"
        Me.FilterSplit.Size = New System.Drawing.Size(562, 336)
        Me.FilterSplit.SplitterPosition = 180
        Me.FilterSplit.TabIndex = 103
        Me.FilterSplit.Text = "SplitContainerControl9"
        ' 
        ' FilterPanel
        ' 
        Me.FilterPanel.AutoScroll = True
        Me.FilterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilterPanel.Location = New System.Drawing.Point(0, 0)
        Me.FilterPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterPanel.Name = "FlowLayoutPanel6"
        Me.FilterPanel.Size = New System.Drawing.Size(562, 180)
        Me.FilterPanel.TabIndex = 103
        ' 
        ' SaveButton
        ' 
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.SaveButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Appearance.Options.UseForeColor = True
        Me.SaveButton.Appearance.Options.UseTextOptions = True
        Me.SaveButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SaveButton.Location = New System.Drawing.Point(4, 88)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SaveButton.Name = "SimpleButton1"
        Me.SaveButton.Size = New System.Drawing.Size(116, 52)
        Me.SaveButton.TabIndex = 617
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = "Nháy đúp vào nút để reset giờ"
        ' 
        ' SerialEdit
        ' 
        Me.SerialEdit.Location = New System.Drawing.Point(370, 87)
        Me.SerialEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SerialEdit.Name = "LabelControl69"
        Me.SerialEdit.Size = New System.Drawing.Size(23, 22)
        Me.SerialEdit.TabIndex = 616
        Me.SerialEdit.Visible = False
        ' 
        ' Icon
        ' 
        Me.Icon.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Icon.EditValue = ImageResources.LoadBitmap060()
        Me.Icon.Location = New System.Drawing.Point(56, 42)
        Me.Icon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Icon.Name = "PictureEdit1"
        Me.Icon.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Icon.Size = New System.Drawing.Size(44, 43)
        Me.Icon.TabIndex = 548
        Me.Icon.Visible = False
        ' 
        ' DescriptionMemo
        ' 
        Me.DescriptionMemo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.DescriptionMemo.Location = New System.Drawing.Point(401, 81)
        Me.DescriptionMemo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DescriptionMemo.Name = "MemoEditHistoryProccessing"
        Me.DescriptionMemo.Size = New System.Drawing.Size(157, 68)
        Me.DescriptionMemo.TabIndex = 547
        Me.DescriptionMemo.Visible = False
        ' 
        ' ModifiedLabel
        ' 
        Me.ModifiedLabel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ModifiedLabel.Location = New System.Drawing.Point(409, 41)
        Me.ModifiedLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ModifiedLabel.Name = "LabelControl72"
        Me.ModifiedLabel.Size = New System.Drawing.Size(7, 16)
        Me.ModifiedLabel.TabIndex = 546
        Me.ModifiedLabel.Text = "0"
        Me.ModifiedLabel.Visible = False
        ' 
        ' Thumbnail
        ' 
        Me.Thumbnail.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Thumbnail.EditValue = ImageResources.GetBitmap0332()
        Me.Thumbnail.Location = New System.Drawing.Point(4, 42)
        Me.Thumbnail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Thumbnail.Name = "PictureEditCamera"
        Me.Thumbnail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Thumbnail.Size = New System.Drawing.Size(44, 43)
        Me.Thumbnail.TabIndex = 545
        Me.Thumbnail.Visible = False
        ' 
        ' Preview
        ' 
        Me.Preview.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Preview.EditValue = ImageResources.LoadBitmap023()
        Me.Preview.Location = New System.Drawing.Point(440, 1)
        Me.Preview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Preview.Name = "PictureEditLoading"
        Me.Preview.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Preview.Size = New System.Drawing.Size(35, 33)
        Me.Preview.TabIndex = 544
        ' 
        ' StatusLabel
        ' 
        Me.StatusLabel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseFont = True
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Appearance.Options.UseTextOptions = True
        Me.StatusLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StatusLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(482, 5)
        Me.StatusLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusLabel.Name = "SimpleLabelItem3"
        Me.StatusLabel.Size = New System.Drawing.Size(82, 29)
        Me.StatusLabel.TabIndex = 104
        Me.StatusLabel.Text = "Thành tiền"
        ' 
        ' PathEdit
        ' 
        Me.PathEdit.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PathEdit.EditValue = "0"
        Me.PathEdit.Location = New System.Drawing.Point(440, 37)
        Me.PathEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PathEdit.Name = "LabelControl61"
        Me.PathEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.PathEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PathEdit.Properties.Appearance.Options.UseFont = True
        Me.PathEdit.Properties.Appearance.Options.UseForeColor = True
        Me.PathEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PathEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PathEdit.Properties.Mask.EditMask = "n2"
        Me.PathEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PathEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PathEdit.Properties.ReadOnly = True
        Me.PathEdit.Size = New System.Drawing.Size(119, 36)
        Me.PathEdit.TabIndex = 103
        Me.PathEdit.TabStop = False
        ' 
        ' CountLabel
        ' 
        Me.CountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.CountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CountLabel.Appearance.Options.UseFont = True
        Me.CountLabel.Appearance.Options.UseForeColor = True
        Me.CountLabel.Appearance.Options.UseTextOptions = True
        Me.CountLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CountLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CountLabel.Location = New System.Drawing.Point(260, 91)
        Me.CountLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CountLabel.Name = "LabelControl62"
        Me.CountLabel.Size = New System.Drawing.Size(93, 29)
        Me.CountLabel.TabIndex = 102
        Me.CountLabel.Text = "Đặt thêm = "
        ' 
        ' NotesEdit
        ' 
        Me.NotesEdit.EditValue = "0"
        Me.NotesEdit.Location = New System.Drawing.Point(126, 87)
        Me.NotesEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NotesEdit.Name = "LabelControl14"
        Me.NotesEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.NotesEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.NotesEdit.Properties.Appearance.Options.UseFont = True
        Me.NotesEdit.Properties.Appearance.Options.UseForeColor = True
        Me.NotesEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.NotesEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NotesEdit.Properties.BeepOnError = False
        Me.NotesEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NotesEdit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.NotesEdit.Properties.MaskSettings.Set("MaskType", "currentDateTime: {0}")
        Me.NotesEdit.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.NotesEdit.Properties.ReadOnly = True
        Me.NotesEdit.Size = New System.Drawing.Size(127, 36)
        Me.NotesEdit.TabIndex = 101
        Me.NotesEdit.TabStop = False
        Me.NotesEdit.Visible = False
        ' 
        ' NameEdit
        ' 
        Me.NameEdit.EditValue = "00:00:00"
        Me.NameEdit.Location = New System.Drawing.Point(126, 1)
        Me.NameEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NameEdit.Name = "SimpleLabelItem14"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.NameEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Properties.Appearance.Options.UseForeColor = True
        Me.NameEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.NameEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NameEdit.Properties.BeepOnError = True
        Me.NameEdit.Properties.Mask.BeepOnError = True
        Me.NameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameEdit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.NameEdit.Properties.MaskSettings.Set("MaskType", "Numeric")
        Me.NameEdit.Properties.MaskSettings.Set("useAdvancingCaret", False)
        Me.NameEdit.Properties.MaskSettings.Set("EditMask", "n0")
        Me.NameEdit.Properties.NullText = "0"
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Properties.ValidateOnEnterKey = True
        Me.NameEdit.Size = New System.Drawing.Size(127, 36)
        Me.NameEdit.TabIndex = 95
        Me.NameEdit.TabStop = False
        ' 
        ' NameLabel
        ' 
        Me.NameLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameLabel.Appearance.Options.UseFont = True
        Me.NameLabel.Appearance.Options.UseForeColor = True
        Me.NameLabel.Appearance.Options.UseTextOptions = True
        Me.NameLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NameLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(3, 6)
        Me.NameLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NameLabel.Name = "LabelControl31"
        Me.NameLabel.Size = New System.Drawing.Size(115, 28)
        Me.NameLabel.TabIndex = 96
        Me.NameLabel.Text = "Giờ hiện tại: "
        ' 
        ' ApplyButton
        ' 
        Me.ApplyButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.ApplyButton.Appearance.Options.UseFont = True
        Me.ApplyButton.Appearance.Options.UseTextOptions = True
        Me.ApplyButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ApplyButton.Location = New System.Drawing.Point(260, 1)
        Me.ApplyButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ApplyButton.Name = "LabelControl23"
        Me.ApplyButton.Size = New System.Drawing.Size(141, 79)
        Me.ApplyButton.TabIndex = 97
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.Text = ">>"
        ' 
        ' CountEdit
        ' 
        Me.CountEdit.EditValue = "0"
        Me.CountEdit.Location = New System.Drawing.Point(126, 43)
        Me.CountEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CountEdit.Name = "SimpleLabelItem1"
        Me.CountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.CountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CountEdit.Properties.Appearance.Options.UseFont = True
        Me.CountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CountEdit.Properties.BeepOnError = False
        Me.CountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CountEdit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.CountEdit.Properties.MaskSettings.Set("MaskType", "currentDateTime: {0}")
        Me.CountEdit.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.CountEdit.Properties.ReadOnly = True
        Me.CountEdit.Size = New System.Drawing.Size(127, 36)
        Me.CountEdit.TabIndex = 98
        Me.CountEdit.TabStop = False
        Me.CountEdit.Visible = False
        ' 
        ' SideSplit
        ' 
        Me.SideSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideSplit.Horizontal = False
        Me.SideSplit.Location = New System.Drawing.Point(0, 0)
        Me.SideSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SideSplit.Name = "SplitContainerControl6"
        Me.SideSplit.Panel1.Controls.Add(Me.FooterPanel)
        Me.SideSplit.Panel1.Text = "Panel1"
        Me.SideSplit.Panel2.Controls.Add(Me.HeaderPanel)
        Me.SideSplit.Panel2.Text = "Panel2"
        Me.SideSplit.Size = New System.Drawing.Size(280, 733)
        Me.SideSplit.SplitterPosition = 178
        Me.SideSplit.TabIndex = 2
        Me.SideSplit.Text = "SplitContainerControl4"
        ' 
        ' FooterPanel
        ' 
        Me.FooterPanel.AutoScroll = True
        Me.FooterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FooterPanel.Location = New System.Drawing.Point(0, 0)
        Me.FooterPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FooterPanel.Name = "FlowLayoutPanel7"
        Me.FooterPanel.Size = New System.Drawing.Size(280, 178)
        Me.FooterPanel.TabIndex = 1
        ' 
        ' HeaderPanel
        ' 
        Me.HeaderPanel.AutoScroll = True
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(280, 543)
        Me.HeaderPanel.TabIndex = 0
        ' 
        ' ListSplit
        ' 
        Me.ListSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListSplit.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.ListSplit.Horizontal = False
        Me.ListSplit.Location = New System.Drawing.Point(0, 0)
        Me.ListSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListSplit.Name = "ListSplit"
        Me.ListSplit.Panel1.Controls.Add(Me.ActionPanel)
        Me.ListSplit.Panel1.Text = "Panel1"
        Me.ListSplit.Panel2.Controls.Add(Me.FilterEdit)
        Me.ListSplit.Panel2.Text = "Panel2"
        Me.ListSplit.Size = New System.Drawing.Size(1155, 113)
        Me.ListSplit.SplitterPosition = 23
        Me.ListSplit.TabIndex = 10
        Me.ListSplit.Text = "SplitContainerControl9"
        ' 
        ' ActionPanel
        ' 
        Me.ActionPanel.AutoScroll = True
        Me.ActionPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActionPanel.Location = New System.Drawing.Point(0, 0)
        Me.ActionPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ActionPanel.Name = "ActionPanel"
        Me.ActionPanel.Size = New System.Drawing.Size(1155, 78)
        Me.ActionPanel.TabIndex = 9
        ' 
        ' FilterEdit
        ' 
        Me.FilterEdit.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.FilterEdit.Location = New System.Drawing.Point(1, -2)
        Me.FilterEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterEdit.Name = "FilterEdit"
        Me.FilterEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(161))
        Me.FilterEdit.Properties.Appearance.Options.UseFont = True
        Me.FilterEdit.Properties.ReadOnly = True
        Me.FilterEdit.Size = New System.Drawing.Size(1154, 24)
        Me.FilterEdit.TabIndex = 0
        Me.FilterEdit.TabStop = False
        ' 
        ' SecondTabPage
        ' 
        Me.SecondTabPage.Controls.Add(Me.ContentPanel)
        Me.SecondTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondTabPage.Name = "XtraTabPage3"
        Me.SecondTabPage.Size = New System.Drawing.Size(1159, 866)
        Me.SecondTabPage.Text = "Quản lý giao diện bán hàng"
        ' 
        ' ContentPanel
        ' 
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 0)
        Me.ContentPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ContentPanel.Name = "FlowLayoutPanel3"
        Me.ContentPanel.Size = New System.Drawing.Size(1159, 866)
        Me.ContentPanel.TabIndex = 1
        ' 
        ' RefreshTimer
        ' 
        Me.RefreshTimer.Interval = 1000
        ' 
        ' AutoSaveTimer
        ' 
        Me.AutoSaveTimer.Interval = 2000
        ' 
        ' MainForm2
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(7F, 16F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1161, 896)
        Controls.Add(Me.MainTabs)
        IconOptions.Icon = CType(resources.GetObject("aby.IconOptions.Icon"), System.Drawing.Icon)
        KeyPreview = True
        Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Name = "aby"
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Text = "Màn bán hàng"
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.MainTabPage.ResumeLayout(False)
        CType(Me.MainSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplit.Panel1.ResumeLayout(False)
        CType(Me.MainSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplit.Panel2.ResumeLayout(False)
        CType(Me.MainSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplit.ResumeLayout(False)
        CType(Me.TopSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopSplit.Panel1.ResumeLayout(False)
        CType(Me.TopSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopSplit.Panel2.ResumeLayout(False)
        CType(Me.TopSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopSplit.ResumeLayout(False)
        CType(Me.DetailSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailSplit.Panel1.ResumeLayout(False)
        CType(Me.DetailSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailSplit.Panel2.ResumeLayout(False)
        CType(Me.DetailSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailSplit.ResumeLayout(False)
        CType(Me.RightSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightSplit.Panel1.ResumeLayout(False)
        CType(Me.RightSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightSplit.Panel2.ResumeLayout(False)
        CType(Me.RightSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightSplit.ResumeLayout(False)
        CType(Me.BottomSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomSplit.Panel1.ResumeLayout(False)
        CType(Me.BottomSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomSplit.Panel2.ResumeLayout(False)
        CType(Me.BottomSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomSplit.ResumeLayout(False)
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowMenu.ResumeLayout(False)
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterSplit.Panel1.ResumeLayout(False)
        CType(Me.FilterSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterSplit.Panel2.ResumeLayout(False)
        Me.FilterSplit.Panel2.PerformLayout()
        CType(Me.FilterSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterSplit.ResumeLayout(False)
        CType(Me.SerialEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Thumbnail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Preview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideSplit.Panel1.ResumeLayout(False)
        CType(Me.SideSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideSplit.Panel2.ResumeLayout(False)
        CType(Me.SideSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideSplit.ResumeLayout(False)
        CType(Me.ListSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListSplit.Panel1.ResumeLayout(False)
        CType(Me.ListSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListSplit.Panel2.ResumeLayout(False)
        CType(Me.ListSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListSplit.ResumeLayout(False)
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        ResumeLayout(False)

    End Sub
End Class
