Partial Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AccountForm))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MainGroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ToolBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainToolBar = New DevExpress.XtraBars.Bar()
        Me.SecondToolBar = New DevExpress.XtraBars.Bar()
        Me.StatusToolBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.TreeContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExpandMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpandSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CollapseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.RepairButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToggleHiddenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveImageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RestoreButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowHiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopySeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.WaitPanel = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FifthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TaskProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ResultGrid = New DevExpress.XtraGrid.GridControl()
        Me.ResultContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.CopyFromLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CopyFromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UpdateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LoadProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.MonthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.OwnerLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstTabLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me._pollTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.SearchTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TreeContextMenu.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.DetailProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdTabPage.SuspendLayout()
        CType(Me.ShowHiddenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SaveProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.SummaryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourthTabPage.SuspendLayout()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.FooterProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FifthTabPage.SuspendLayout()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.TaskProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultContextMenu.SuspendLayout()
        CType(Me.ResultGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.CopyFromLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.MainGroupLabel)
        Me.MainGroup.Controls.Add(Me.SearchTextBox)
        Me.MainGroup.Controls.Add(Me.SearchLabel)
        Me.MainGroup.Controls.Add(Me.FilterTextBox)
        Me.MainGroup.Location = New System.Drawing.Point(3, 4)
        Me.MainGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(572, 98)
        Me.MainGroup.TabIndex = 262
        Me.MainGroup.Text = "Fábrica"
        '
        'MainGroupLabel
        '
        Me.MainGroupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MainGroupLabel.Location = New System.Drawing.Point(17, 65)
        Me.MainGroupLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGroupLabel.Name = "MainGroupLabel"
        Me.MainGroupLabel.Size = New System.Drawing.Size(140, 16)
        Me.MainGroupLabel.TabIndex = 269
        Me.MainGroupLabel.Text = "Cambiar a la fábrica:"
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchTextBox.Enabled = False
        Me.SearchTextBox.Location = New System.Drawing.Point(162, 62)
        Me.SearchTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchTextBox.Size = New System.Drawing.Size(404, 22)
        Me.SearchTextBox.TabIndex = 267
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SearchLabel.Location = New System.Drawing.Point(17, 33)
        Me.SearchLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(125, 16)
        Me.SearchLabel.TabIndex = 266
        Me.SearchLabel.Text = "Cambiarle categoría:"
        '
        'FilterTextBox
        '
        Me.FilterTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterTextBox.Enabled = False
        Me.FilterTextBox.Location = New System.Drawing.Point(162, 30)
        Me.FilterTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterTextBox.Name = "FilterTextBox"
        Me.FilterTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterTextBox.Size = New System.Drawing.Size(404, 22)
        Me.FilterTextBox.TabIndex = 264
        '
        'ToolBarManager
        '
        Me.ToolBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainToolBar, Me.SecondToolBar, Me.StatusToolBar})
        Me.ToolBarManager.DockControls.Add(Me.TopDock)
        Me.ToolBarManager.DockControls.Add(Me.BottomDock)
        Me.ToolBarManager.DockControls.Add(Me.LeftDock)
        Me.ToolBarManager.DockControls.Add(Me.RightDock)
        Me.ToolBarManager.Form = Me
        Me.ToolBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.StatusItem})
        Me.ToolBarManager.MainMenu = Me.SecondToolBar
        Me.ToolBarManager.MaxItemId = 3
        Me.ToolBarManager.StatusBar = Me.StatusToolBar
        '
        'MainToolBar
        '
        Me.MainToolBar.BarName = "Menú principal"
        Me.MainToolBar.DockCol = 0
        Me.MainToolBar.DockRow = 1
        Me.MainToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainToolBar.Text = "Menú principal"
        Me.MainToolBar.Visible = False
        '
        'SecondToolBar
        '
        Me.SecondToolBar.BarName = "Items de empresa"
        Me.SecondToolBar.DockCol = 0
        Me.SecondToolBar.DockRow = 0
        Me.SecondToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondToolBar.OptionsBar.MultiLine = True
        Me.SecondToolBar.OptionsBar.UseWholeRow = True
        Me.SecondToolBar.Text = "Items de empresa"
        '
        'StatusToolBar
        '
        Me.StatusToolBar.BarName = "Custom 3"
        Me.StatusToolBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusToolBar.DockCol = 0
        Me.StatusToolBar.DockRow = 0
        Me.StatusToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem)})
        Me.StatusToolBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusToolBar.OptionsBar.DrawDragBorder = False
        Me.StatusToolBar.OptionsBar.UseWholeRow = True
        Me.StatusToolBar.Text = "Custom 3"
        '
        'StatusItem
        '
        Me.StatusItem.Caption = "Datos de empresa"
        Me.StatusItem.Id = 2
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap453()
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ToolBarManager
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(967, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 743)
        Me.BottomDock.Manager = Me.ToolBarManager
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(967, 32)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.ToolBarManager
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(0, 702)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(967, 41)
        Me.RightDock.Manager = Me.ToolBarManager
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 702)
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ExportButton.Location = New System.Drawing.Point(166, 103)
        Me.ExportButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(161, 42)
        Me.ExportButton.TabIndex = 565
        Me.ExportButton.Text = "Cancelar"
        Me.ExportButton.Visible = False
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.ImageOptions.Image = ImageResources.BitmapResource087()
        Me.PrintButton.Location = New System.Drawing.Point(582, 4)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(197, 49)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144022772)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.PrintButton.SuperTip = SuperToolTip1
        Me.PrintButton.TabIndex = 564
        Me.PrintButton.Text = "Buscar..."
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TotalLabel.Appearance.Options.UseForeColor = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(244, 129)
        Me.TotalLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(0, 16)
        Me.TotalLabel.TabIndex = 573
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.ContextMenuStrip = Me.TreeContextMenu
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGrid.Location = New System.Drawing.Point(3, 233)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(955, 414)
        Me.DataGrid.TabIndex = 569
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'TreeContextMenu
        '
        Me.TreeContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TreeContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpandMenuItem, Me.ExpandSeparator, Me.CollapseMenuItem})
        Me.TreeContextMenu.Name = "ContextMenuStrip1"
        Me.TreeContextMenu.Size = New System.Drawing.Size(297, 62)
        '
        'ExpandMenuItem
        '
        Me.ExpandMenuItem.Image = ImageResources.GetBitmap0542()
        Me.ExpandMenuItem.Name = "ExpandMenuItem"
        Me.ExpandMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ExpandMenuItem.Text = "Mostrar registro"
        '
        'ExpandSeparator
        '
        Me.ExpandSeparator.Name = "ExpandSeparator"
        Me.ExpandSeparator.Size = New System.Drawing.Size(293, 6)
        '
        'CollapseMenuItem
        '
        Me.CollapseMenuItem.Image = ImageResources.GetBitmap084()
        Me.CollapseMenuItem.Name = "CollapseMenuItem"
        Me.CollapseMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.CollapseMenuItem.Text = "Detalles de Producto"
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DataGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.Row.Options.UseFont = True
        Me.DataGridView.ColumnPanelRowHeight = 28
        Me.DataGridView.DetailHeight = 431
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.IndicatorWidth = 50
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsBehavior.Editable = False
        Me.DataGridView.OptionsBehavior.ReadOnly = True
        Me.DataGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 41)
        Me.MainTabs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.FirstTabPage
        Me.MainTabs.Size = New System.Drawing.Size(967, 702)
        Me.MainTabs.TabIndex = 579
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.ThirdTabPage, Me.FourthTabPage, Me.FifthTabPage, Me.SecondTabPage})
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.SaveButton)
        Me.FirstTabPage.Controls.Add(Me.ClearButton)
        Me.FirstTabPage.Controls.Add(Me.AddButton)
        Me.FirstTabPage.Controls.Add(Me.DetailsGroup)
        Me.FirstTabPage.Controls.Add(Me.MainGroup)
        Me.FirstTabPage.Controls.Add(Me.PrintButton)
        Me.FirstTabPage.Controls.Add(Me.TotalLabel)
        Me.FirstTabPage.Controls.Add(Me.ExportButton)
        Me.FirstTabPage.Controls.Add(Me.DataGrid)
        Me.FirstTabPage.ImageOptions.Image = ImageResources.GetBitmap070()
        Me.FirstTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstTabPage.Name = "FirstTabPage"
        Me.FirstTabPage.Size = New System.Drawing.Size(965, 664)
        Me.FirstTabPage.Text = "Todos los productos"
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap302()
        Me.SaveButton.Location = New System.Drawing.Point(582, 60)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(197, 48)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Guardar datos de los productos que se están asignando."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SaveButton.SuperTip = SuperToolTip2
        Me.SaveButton.TabIndex = 579
        Me.SaveButton.Text = "Guardar"
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.ImageOptions.Image = ImageResources.GetReverseArrowBitmap()
        Me.ClearButton.Location = New System.Drawing.Point(786, 4)
        Me.ClearButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(170, 49)
        Me.ClearButton.TabIndex = 578
        Me.ClearButton.Text = "Resetear"
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.ImageOptions.Image = ImageResources.BitmapResource084()
        Me.AddButton.Location = New System.Drawing.Point(786, 60)
        Me.AddButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(170, 48)
        Me.AddButton.TabIndex = 577
        Me.AddButton.Text = "Agregar"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.DetailProgress)
        Me.DetailsGroup.Location = New System.Drawing.Point(3, 153)
        Me.DetailsGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(953, 73)
        Me.DetailsGroup.TabIndex = 576
        Me.DetailsGroup.Text = "Progreso Global"
        '
        'DetailProgress
        '
        Me.DetailProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailProgress.Location = New System.Drawing.Point(10, 36)
        Me.DetailProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailProgress.Name = "DetailProgress"
        Me.DetailProgress.Properties.ShowTitle = True
        Me.DetailProgress.Properties.Step = 1
        Me.DetailProgress.Size = New System.Drawing.Size(937, 31)
        Me.DetailProgress.TabIndex = 115
        '
        'ThirdTabPage
        '
        Me.ThirdTabPage.Controls.Add(Me.RepairButton)
        Me.ThirdTabPage.Controls.Add(Me.ToggleHiddenButton)
        Me.ThirdTabPage.Controls.Add(Me.LinkButton)
        Me.ThirdTabPage.Controls.Add(Me.RemoveImageButton)
        Me.ThirdTabPage.Controls.Add(Me.RestoreButton)
        Me.ThirdTabPage.Controls.Add(Me.RefreshButton)
        Me.ThirdTabPage.Controls.Add(Me.ShowHiddenCheck)
        Me.ThirdTabPage.Controls.Add(Me.OptionsGroup)
        Me.ThirdTabPage.Controls.Add(Me.SummaryGrid)
        Me.ThirdTabPage.Controls.Add(Me.CancelButton)
        Me.ThirdTabPage.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.ThirdTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdTabPage.Name = "ThirdTabPage"
        Me.ThirdTabPage.Size = New System.Drawing.Size(965, 664)
        Me.ThirdTabPage.Text = "Relacionar productos"
        '
        'RepairButton
        '
        Me.RepairButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RepairButton.Appearance.Options.UseFont = True
        Me.RepairButton.ImageOptions.Image = ImageResources.GetBitmap0442()
        Me.RepairButton.Location = New System.Drawing.Point(3, 4)
        Me.RepairButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RepairButton.Name = "RepairButton"
        Me.RepairButton.Size = New System.Drawing.Size(183, 39)
        Me.RepairButton.TabIndex = 591
        Me.RepairButton.Text = "Reparar desconexiones"
        '
        'ToggleHiddenButton
        '
        Me.ToggleHiddenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleHiddenButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToggleHiddenButton.Appearance.Options.UseFont = True
        Me.ToggleHiddenButton.ImageOptions.Image = ImageResources.GetReverseArrowBitmap()
        Me.ToggleHiddenButton.Location = New System.Drawing.Point(482, 4)
        Me.ToggleHiddenButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToggleHiddenButton.Name = "ToggleHiddenButton"
        Me.ToggleHiddenButton.Size = New System.Drawing.Size(244, 39)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Habilitar opciones de relación de productos"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ToggleHiddenButton.SuperTip = SuperToolTip3
        Me.ToggleHiddenButton.TabIndex = 589
        Me.ToggleHiddenButton.Text = "Revertir ocultador"
        '
        'LinkButton
        '
        Me.LinkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LinkButton.Appearance.Options.UseFont = True
        Me.LinkButton.ImageOptions.Image = ImageResources.GetBitmap1103()
        Me.LinkButton.Location = New System.Drawing.Point(194, 97)
        Me.LinkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LinkButton.Name = "LinkButton"
        Me.LinkButton.Size = New System.Drawing.Size(223, 39)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.LinkButton.SuperTip = SuperToolTip4
        Me.LinkButton.TabIndex = 588
        Me.LinkButton.Text = CallerVerifier.GetString2(-1142908091)
        '
        'RemoveImageButton
        '
        Me.RemoveImageButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveImageButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RemoveImageButton.Appearance.Options.UseFont = True
        Me.RemoveImageButton.ImageOptions.Image = ImageResources.GetBitmap903()
        Me.RemoveImageButton.Location = New System.Drawing.Point(733, 4)
        Me.RemoveImageButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RemoveImageButton.Name = "RemoveImageButton"
        Me.RemoveImageButton.Size = New System.Drawing.Size(224, 39)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Quitar imagen de la web"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.RemoveImageButton.SuperTip = SuperToolTip5
        Me.RemoveImageButton.TabIndex = 587
        Me.RemoveImageButton.Text = "Eliminar Imagen"
        '
        'RestoreButton
        '
        Me.RestoreButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestoreButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RestoreButton.Appearance.Options.UseFont = True
        Me.RestoreButton.ImageOptions.Image = ImageResources.GetBitmap1052()
        Me.RestoreButton.Location = New System.Drawing.Point(733, 50)
        Me.RestoreButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(224, 39)
        Me.RestoreButton.TabIndex = 578
        Me.RestoreButton.Text = CallerVerifier.GetString2(-1142907820)
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RefreshButton.Appearance.Options.UseFont = True
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap59()
        Me.RefreshButton.Location = New System.Drawing.Point(733, 97)
        Me.RefreshButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(224, 39)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = CallerVerifier.GetString2(-1142907418)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.RefreshButton.SuperTip = SuperToolTip6
        Me.RefreshButton.TabIndex = 577
        Me.RefreshButton.Text = CallerVerifier.GetString2(-1142907563)
        '
        'ShowHiddenCheck
        '
        Me.ShowHiddenCheck.EditValue = True
        Me.ShowHiddenCheck.Location = New System.Drawing.Point(13, 66)
        Me.ShowHiddenCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ShowHiddenCheck.Name = "ShowHiddenCheck"
        Me.ShowHiddenCheck.Properties.Caption = "Ocultar registros agregados"
        Me.ShowHiddenCheck.Size = New System.Drawing.Size(383, 24)
        Me.ShowHiddenCheck.TabIndex = 576
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.SaveProgress)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 144)
        Me.OptionsGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(953, 73)
        Me.OptionsGroup.TabIndex = 575
        Me.OptionsGroup.Text = "Progreso Global"
        '
        'SaveProgress
        '
        Me.SaveProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveProgress.Location = New System.Drawing.Point(10, 36)
        Me.SaveProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SaveProgress.Name = "SaveProgress"
        Me.SaveProgress.Properties.ShowTitle = True
        Me.SaveProgress.Properties.Step = 1
        Me.SaveProgress.Size = New System.Drawing.Size(937, 31)
        Me.SaveProgress.TabIndex = 115
        '
        'SummaryGrid
        '
        Me.SummaryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.ContextMenuStrip = Me.GridContextMenu
        Me.SummaryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SummaryGrid.Location = New System.Drawing.Point(3, 224)
        Me.SummaryGrid.MainView = Me.SummaryGridView
        Me.SummaryGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SummaryGrid.Name = "SummaryGrid"
        Me.SummaryGrid.Size = New System.Drawing.Size(953, 426)
        Me.SummaryGrid.TabIndex = 574
        Me.SummaryGrid.UseEmbeddedNavigator = True
        Me.SummaryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SummaryGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.CopySeparator, Me.PasteMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(297, 62)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.GetBitmap0542()
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.CopyMenuItem.Text = "Mostrar registro"
        '
        'CopySeparator
        '
        Me.CopySeparator.Name = "CopySeparator"
        Me.CopySeparator.Size = New System.Drawing.Size(293, 6)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.GetBitmap084()
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.PasteMenuItem.Text = "Detalles de Producto"
        '
        'SummaryGridView
        '
        Me.SummaryGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.SummaryGridView.Appearance.GroupRow.Options.UseFont = True
        Me.SummaryGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.SummaryGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SummaryGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SummaryGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SummaryGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SummaryGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.Row.Options.UseFont = True
        Me.SummaryGridView.ColumnPanelRowHeight = 28
        Me.SummaryGridView.DetailHeight = 431
        Me.SummaryGridView.GridControl = Me.SummaryGrid
        Me.SummaryGridView.IndicatorWidth = 50
        Me.SummaryGridView.Name = "SummaryGridView"
        Me.SummaryGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SummaryGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SummaryGridView.OptionsBehavior.Editable = False
        Me.SummaryGridView.OptionsBehavior.ReadOnly = True
        Me.SummaryGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.SummaryGridView.OptionsSelection.MultiSelect = True
        Me.SummaryGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.SummaryGridView.OptionsView.EnableAppearanceOddRow = True
        Me.SummaryGridView.OptionsView.RowAutoHeight = True
        Me.SummaryGridView.OptionsView.ShowGroupPanel = False
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.CancelButton.Location = New System.Drawing.Point(3, 97)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(183, 39)
        Me.CancelButton.TabIndex = 565
        Me.CancelButton.Text = CallerVerifier.GetString2(-1142907646)
        '
        'FourthTabPage
        '
        Me.FourthTabPage.Controls.Add(Me.WaitPanel)
        Me.FourthTabPage.Controls.Add(Me.FooterGroup)
        Me.FourthTabPage.Controls.Add(Me.CloseButton)
        Me.FourthTabPage.Controls.Add(Me.DetailGrid)
        Me.FourthTabPage.ImageOptions.Image = ImageResources.GetBitmap433()
        Me.FourthTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FourthTabPage.Name = "FourthTabPage"
        Me.FourthTabPage.Size = New System.Drawing.Size(965, 664)
        Me.FourthTabPage.Text = "Filtrar proveedores"
        '
        'WaitPanel
        '
        Me.WaitPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.WaitPanel.Appearance.Options.UseBackColor = True
        Me.WaitPanel.AppearanceCaption.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!)
        Me.WaitPanel.AppearanceCaption.Options.UseFont = True
        Me.WaitPanel.AppearanceDescription.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 8.25!)
        Me.WaitPanel.AppearanceDescription.Options.UseFont = True
        Me.WaitPanel.Caption = CallerVerifier.GetString2(-1142522378)
        Me.WaitPanel.Description = ""
        Me.WaitPanel.ImageHorzOffset = 20
        Me.WaitPanel.Location = New System.Drawing.Point(289, 4)
        Me.WaitPanel.Margin = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.WaitPanel.Name = "WaitPanel"
        Me.WaitPanel.Size = New System.Drawing.Size(293, 44)
        Me.WaitPanel.TabIndex = 584
        Me.WaitPanel.Text = "WaitPanel"
        Me.WaitPanel.Visible = False
        '
        'FooterGroup
        '
        Me.FooterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterGroup.Controls.Add(Me.AmountLabel)
        Me.FooterGroup.Controls.Add(Me.NoteLabel)
        Me.FooterGroup.Controls.Add(Me.FooterProgress)
        Me.FooterGroup.Location = New System.Drawing.Point(3, 69)
        Me.FooterGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FooterGroup.Name = "FooterGroup"
        Me.FooterGroup.Size = New System.Drawing.Size(953, 94)
        Me.FooterGroup.TabIndex = 583
        Me.FooterGroup.Text = "Progreso Global"
        '
        'AmountLabel
        '
        Me.AmountLabel.Location = New System.Drawing.Point(828, 33)
        Me.AmountLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AmountLabel.Name = "AmountLabel"
        Me.AmountLabel.Size = New System.Drawing.Size(48, 16)
        Me.AmountLabel.TabIndex = 585
        Me.AmountLabel.Text = "Importe:"
        Me.AmountLabel.Visible = False
        '
        'NoteLabel
        '
        Me.NoteLabel.Location = New System.Drawing.Point(10, 33)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(50, 16)
        Me.NoteLabel.TabIndex = 120
        Me.NoteLabel.Text = "Progreso Global"
        '
        'FooterProgress
        '
        Me.FooterProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterProgress.Location = New System.Drawing.Point(6, 57)
        Me.FooterProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FooterProgress.Name = "FooterProgress"
        Me.FooterProgress.Properties.ShowTitle = True
        Me.FooterProgress.Properties.Step = 1
        Me.FooterProgress.Size = New System.Drawing.Size(941, 31)
        Me.FooterProgress.TabIndex = 115
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap1115()
        Me.CloseButton.Location = New System.Drawing.Point(3, 4)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(210, 58)
        Me.CloseButton.TabIndex = 582
        Me.CloseButton.Text = "Filtrar proveedor"
        '
        'DetailGrid
        '
        Me.DetailGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailGrid.ContextMenuStrip = Me.RowContextMenu
        Me.DetailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailGrid.Location = New System.Drawing.Point(3, 170)
        Me.DetailGrid.MainView = Me.DetailGridView
        Me.DetailGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailGrid.Name = "DetailGrid"
        Me.DetailGrid.Size = New System.Drawing.Size(953, 467)
        Me.DetailGrid.TabIndex = 581
        Me.DetailGrid.UseEmbeddedNavigator = True
        Me.DetailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailGridView})
        '
        'RowContextMenu
        '
        Me.RowContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteMenuItem, Me.DeleteSeparator, Me.RenameMenuItem, Me.RefreshMenuItem, Me.ExitMenuItem})
        Me.RowContextMenu.Name = "ContextMenuStrip1"
        Me.RowContextMenu.Size = New System.Drawing.Size(297, 114)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.GetBitmap0542()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.DeleteMenuItem.Text = "Mostrar registro"
        '
        'DeleteSeparator
        '
        Me.DeleteSeparator.Name = "DeleteSeparator"
        Me.DeleteSeparator.Size = New System.Drawing.Size(293, 6)
        '
        'RenameMenuItem
        '
        Me.RenameMenuItem.Image = ImageResources.GetBitmap084()
        Me.RenameMenuItem.Name = "RenameMenuItem"
        Me.RenameMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.RenameMenuItem.Text = "Detalles de Producto"
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap922()
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.RefreshMenuItem.Text = "Sumar a la lista"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = ImageResources.GetBitmap922()
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ExitMenuItem.Text = "Crear factura a proveedor"
        '
        'DetailGridView
        '
        Me.DetailGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DetailGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DetailGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DetailGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.Row.Options.UseFont = True
        Me.DetailGridView.ColumnPanelRowHeight = 28
        Me.DetailGridView.DetailHeight = 431
        Me.DetailGridView.GridControl = Me.DetailGrid
        Me.DetailGridView.IndicatorWidth = 50
        Me.DetailGridView.Name = "DetailGridView"
        Me.DetailGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DetailGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DetailGridView.OptionsBehavior.Editable = False
        Me.DetailGridView.OptionsBehavior.ReadOnly = True
        Me.DetailGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DetailGridView.OptionsSelection.MultiSelect = True
        Me.DetailGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DetailGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DetailGridView.OptionsView.RowAutoHeight = True
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'FifthTabPage
        '
        Me.FifthTabPage.Controls.Add(Me.ProgressGroup)
        Me.FifthTabPage.Controls.Add(Me.ResultGrid)
        Me.FifthTabPage.Controls.Add(Me.FilterButton)
        Me.FifthTabPage.ImageOptions.Image = ImageResources.GetBitmap88()
        Me.FifthTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FifthTabPage.Name = "FifthTabPage"
        Me.FifthTabPage.Size = New System.Drawing.Size(965, 664)
        Me.FifthTabPage.Text = CallerVerifier.GetString2(-1142906891)
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressGroup.Controls.Add(Me.TaskProgress)
        Me.ProgressGroup.Location = New System.Drawing.Point(3, 68)
        Me.ProgressGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(953, 73)
        Me.ProgressGroup.TabIndex = 577
        Me.ProgressGroup.Text = "Progreso Global"
        '
        'TaskProgress
        '
        Me.TaskProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TaskProgress.Location = New System.Drawing.Point(10, 36)
        Me.TaskProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TaskProgress.Name = "TaskProgress"
        Me.TaskProgress.Properties.ShowTitle = True
        Me.TaskProgress.Properties.Step = 1
        Me.TaskProgress.Size = New System.Drawing.Size(937, 31)
        Me.TaskProgress.TabIndex = 115
        '
        'ResultGrid
        '
        Me.ResultGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultGrid.ContextMenuStrip = Me.ResultContextMenu
        Me.ResultGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ResultGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultGrid.Location = New System.Drawing.Point(3, 148)
        Me.ResultGrid.MainView = Me.ResultGridView
        Me.ResultGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultGrid.Name = "ResultGrid"
        Me.ResultGrid.Size = New System.Drawing.Size(953, 489)
        Me.ResultGrid.TabIndex = 576
        Me.ResultGrid.UseEmbeddedNavigator = True
        Me.ResultGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResultGridView})
        '
        'ResultContextMenu
        '
        Me.ResultContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ResultContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMenuItem, Me.ResultSeparator, Me.DetailsMenuItem})
        Me.ResultContextMenu.Name = "ContextMenuStrip1"
        Me.ResultContextMenu.Size = New System.Drawing.Size(297, 62)
        '
        'ShowMenuItem
        '
        Me.ShowMenuItem.Image = ImageResources.GetBitmap0542()
        Me.ShowMenuItem.Name = "ShowMenuItem"
        Me.ShowMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ShowMenuItem.Text = "Mostrar registro"
        '
        'ResultSeparator
        '
        Me.ResultSeparator.Name = "ResultSeparator"
        Me.ResultSeparator.Size = New System.Drawing.Size(293, 6)
        '
        'DetailsMenuItem
        '
        Me.DetailsMenuItem.Image = ImageResources.GetBitmap084()
        Me.DetailsMenuItem.Name = "DetailsMenuItem"
        Me.DetailsMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.DetailsMenuItem.Text = "Detalles de Producto"
        '
        'ResultGridView
        '
        Me.ResultGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ResultGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ResultGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ResultGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ResultGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ResultGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResultGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ResultGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.Row.Options.UseFont = True
        Me.ResultGridView.ColumnPanelRowHeight = 28
        Me.ResultGridView.DetailHeight = 431
        Me.ResultGridView.GridControl = Me.ResultGrid
        Me.ResultGridView.IndicatorWidth = 50
        Me.ResultGridView.Name = "ResultGridView"
        Me.ResultGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultGridView.OptionsBehavior.Editable = False
        Me.ResultGridView.OptionsBehavior.ReadOnly = True
        Me.ResultGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ResultGridView.OptionsSelection.MultiSelect = True
        Me.ResultGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ResultGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ResultGridView.OptionsView.RowAutoHeight = True
        Me.ResultGridView.OptionsView.ShowGroupPanel = False
        '
        'FilterButton
        '
        Me.FilterButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterButton.Appearance.Options.UseFont = True
        Me.FilterButton.ImageOptions.Image = ImageResources.GetBitmap88()
        Me.FilterButton.Location = New System.Drawing.Point(3, 4)
        Me.FilterButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterButton.Name = "FilterButton"
        Me.FilterButton.Size = New System.Drawing.Size(194, 57)
        Me.FilterButton.TabIndex = 566
        Me.FilterButton.Text = CallerVerifier.GetString2(-1142906891)
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.CopyFromLookup)
        Me.SecondTabPage.Controls.Add(Me.CopyFromLabel)
        Me.SecondTabPage.Controls.Add(Me.UpdateButton)
        Me.SecondTabPage.Controls.Add(Me.EnableCheck)
        Me.SecondTabPage.Controls.Add(Me.LoadProgress)
        Me.SecondTabPage.Controls.Add(Me.QuantityLabel)
        Me.SecondTabPage.Controls.Add(Me.QuantitySpin)
        Me.SecondTabPage.Controls.Add(Me.MonthLabel)
        Me.SecondTabPage.Controls.Add(Me.AmountSpin)
        Me.SecondTabPage.Controls.Add(Me.OwnerLookup)
        Me.SecondTabPage.Controls.Add(Me.OwnerLabel)
        Me.SecondTabPage.Controls.Add(Me.ResetButton)
        Me.SecondTabPage.Controls.Add(Me.DateLabel)
        Me.SecondTabPage.Controls.Add(Me.StatusLookup)
        Me.SecondTabPage.Controls.Add(Me.RegionLabel)
        Me.SecondTabPage.Controls.Add(Me.RegionLookup)
        Me.SecondTabPage.Controls.Add(Me.CategoryLookup)
        Me.SecondTabPage.Controls.Add(Me.CategoryLabel)
        Me.SecondTabPage.Controls.Add(Me.FirstTabLabel)
        Me.SecondTabPage.Controls.Add(Me.NameTextBox)
        Me.SecondTabPage.Controls.Add(Me.ApplyButton)
        Me.SecondTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondTabPage.Name = "SecondTabPage"
        Me.SecondTabPage.PageVisible = False
        Me.SecondTabPage.Size = New System.Drawing.Size(965, 664)
        Me.SecondTabPage.Text = "Crear Facturas"
        '
        'CopyFromLookup
        '
        Me.CopyFromLookup.Location = New System.Drawing.Point(282, 266)
        Me.CopyFromLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CopyFromLookup.MenuManager = Me.ToolBarManager
        Me.CopyFromLookup.Name = "CopyFromLookup"
        Me.CopyFromLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CopyFromLookup.Properties.NullText = ""
        Me.CopyFromLookup.Size = New System.Drawing.Size(145, 22)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Sólo funcionará la box, cuando coincidan moneda y/o rubro."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CopyFromLookup.SuperTip = SuperToolTip7
        Me.CopyFromLookup.TabIndex = 578
        '
        'CopyFromLabel
        '
        Me.CopyFromLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CopyFromLabel.Appearance.Options.UseFont = True
        Me.CopyFromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CopyFromLabel.Location = New System.Drawing.Point(156, 270)
        Me.CopyFromLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CopyFromLabel.Name = "CopyFromLabel"
        Me.CopyFromLabel.Size = New System.Drawing.Size(110, 17)
        Me.CopyFromLabel.TabIndex = 577
        Me.CopyFromLabel.Text = "Copiar condición de"
        '
        'UpdateButton
        '
        Me.UpdateButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UpdateButton.Appearance.Options.UseFont = True
        Me.UpdateButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.UpdateButton.Location = New System.Drawing.Point(450, 251)
        Me.UpdateButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(208, 39)
        Me.UpdateButton.TabIndex = 576
        Me.UpdateButton.Text = "Actualizar Proveedor"
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(495, 187)
        Me.EnableCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EnableCheck.Name = "EnableCheck"
        Me.EnableCheck.Properties.Caption = "Es gratis"
        Me.EnableCheck.Size = New System.Drawing.Size(154, 24)
        Me.EnableCheck.TabIndex = 575
        '
        'LoadProgress
        '
        Me.LoadProgress.Location = New System.Drawing.Point(160, 218)
        Me.LoadProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LoadProgress.Name = "LoadProgress"
        Me.LoadProgress.Properties.PercentView = False
        Me.LoadProgress.Properties.ShowTitle = True
        Me.LoadProgress.Properties.Step = 1
        Me.LoadProgress.Size = New System.Drawing.Size(498, 26)
        Me.LoadProgress.TabIndex = 574
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.QuantityLabel.Location = New System.Drawing.Point(471, 97)
        Me.QuantityLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Size = New System.Drawing.Size(81, 16)
        Me.QuantityLabel.TabIndex = 573
        Me.QuantityLabel.Text = CallerVerifier.GetString2(-1142768858)
        '
        'QuantitySpin
        '
        Me.QuantitySpin.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.QuantitySpin.Location = New System.Drawing.Point(586, 94)
        Me.QuantitySpin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.QuantitySpin.MenuManager = Me.ToolBarManager
        Me.QuantitySpin.Name = "QuantitySpin"
        Me.QuantitySpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.QuantitySpin.Properties.Mask.EditMask = "n0"
        Me.QuantitySpin.Size = New System.Drawing.Size(72, 24)
        Me.QuantitySpin.TabIndex = 572
        '
        'MonthLabel
        '
        Me.MonthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MonthLabel.Location = New System.Drawing.Point(471, 65)
        Me.MonthLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Size = New System.Drawing.Size(108, 16)
        Me.MonthLabel.TabIndex = 571
        Me.MonthLabel.Text = "Seleccionar mes:"
        '
        'AmountSpin
        '
        Me.AmountSpin.EditValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.AmountSpin.Location = New System.Drawing.Point(586, 62)
        Me.AmountSpin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AmountSpin.MenuManager = Me.ToolBarManager
        Me.AmountSpin.Name = "AmountSpin"
        Me.AmountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.AmountSpin.Properties.Mask.EditMask = "n0"
        Me.AmountSpin.Size = New System.Drawing.Size(72, 24)
        Me.AmountSpin.TabIndex = 570
        '
        'OwnerLookup
        '
        Me.OwnerLookup.Location = New System.Drawing.Point(160, 158)
        Me.OwnerLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OwnerLookup.MenuManager = Me.ToolBarManager
        Me.OwnerLookup.Name = "OwnerLookup"
        Me.OwnerLookup.Properties.BestFitRowCount = 100
        Me.OwnerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookup.Properties.DropDownRows = 9
        Me.OwnerLookup.Properties.NullText = ""
        Me.OwnerLookup.Properties.ValidateOnEnterKey = True
        Me.OwnerLookup.Size = New System.Drawing.Size(175, 22)
        Me.OwnerLookup.TabIndex = 569
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OwnerLabel.Location = New System.Drawing.Point(28, 161)
        Me.OwnerLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.OwnerLabel.Size = New System.Drawing.Size(78, 16)
        Me.OwnerLabel.TabIndex = 568
        Me.OwnerLabel.Text = "Nombre    :"
        '
        'ResetButton
        '
        Me.ResetButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResetButton.Appearance.Options.UseFont = True
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.ResetButton.Location = New System.Drawing.Point(450, 138)
        Me.ResetButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(208, 39)
        Me.ResetButton.TabIndex = 565
        Me.ResetButton.Text = "Mostrar proveedor"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(28, 129)
        Me.DateLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(50, 16)
        Me.DateLabel.TabIndex = 274
        Me.DateLabel.Text = "Modelo:"
        '
        'StatusLookup
        '
        Me.StatusLookup.Location = New System.Drawing.Point(160, 126)
        Me.StatusLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusLookup.MenuManager = Me.ToolBarManager
        Me.StatusLookup.Name = "StatusLookup"
        Me.StatusLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookup.Properties.MaxLength = 12
        Me.StatusLookup.Properties.NullText = ""
        Me.StatusLookup.Size = New System.Drawing.Size(175, 22)
        Me.StatusLookup.TabIndex = 275
        '
        'RegionLabel
        '
        Me.RegionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RegionLabel.Appearance.Options.UseFont = True
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RegionLabel.Location = New System.Drawing.Point(28, 97)
        Me.RegionLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionLabel.Size = New System.Drawing.Size(55, 17)
        Me.RegionLabel.TabIndex = 272
        Me.RegionLabel.Text = "FABRICA:"
        '
        'RegionLookup
        '
        Me.RegionLookup.Location = New System.Drawing.Point(160, 94)
        Me.RegionLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RegionLookup.MenuManager = Me.ToolBarManager
        Me.RegionLookup.Name = "RegionLookup"
        Me.RegionLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RegionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookup.Properties.MaxLength = 12
        Me.RegionLookup.Properties.NullText = ""
        Me.RegionLookup.Size = New System.Drawing.Size(289, 22)
        Me.RegionLookup.TabIndex = 273
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(160, 62)
        Me.CategoryLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CategoryLookup.MenuManager = Me.ToolBarManager
        Me.CategoryLookup.Name = "CategoryLookup"
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.DropDownRows = 10
        Me.CategoryLookup.Properties.NullText = ""
        Me.CategoryLookup.Size = New System.Drawing.Size(289, 22)
        Me.CategoryLookup.TabIndex = 271
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CategoryLabel.Appearance.Options.UseFont = True
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(28, 65)
        Me.CategoryLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(45, 17)
        Me.CategoryLabel.TabIndex = 270
        Me.CategoryLabel.Text = CallerVerifier.GetString2(-1144838934)
        '
        'FirstTabLabel
        '
        Me.FirstTabLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstTabLabel.Location = New System.Drawing.Point(28, 21)
        Me.FirstTabLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstTabLabel.Name = "FirstTabLabel"
        Me.FirstTabLabel.Size = New System.Drawing.Size(95, 16)
        Me.FirstTabLabel.TabIndex = 269
        Me.FirstTabLabel.Text = CallerVerifier.GetString2(-1144881667)
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(160, 17)
        Me.NameTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameTextBox.Size = New System.Drawing.Size(471, 22)
        Me.NameTextBox.TabIndex = 267
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(631, 17)
        Me.ApplyButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(27, 23)
        Me.ApplyButton.TabIndex = 268
        Me.ApplyButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'RefreshTimer
        '
        Me._pollTimer.Interval = 10000
        '
        'AccountForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 775)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "AccountForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mantenimiento de productos"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.SearchTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeContextMenu.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.FirstTabPage.PerformLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        CType(Me.DetailProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdTabPage.ResumeLayout(False)
        CType(Me.ShowHiddenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.SaveProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.SummaryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourthTabPage.ResumeLayout(False)
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.FooterProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FifthTabPage.ResumeLayout(False)
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.TaskProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultContextMenu.ResumeLayout(False)
        CType(Me.ResultGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        Me.SecondTabPage.PerformLayout()
        CType(Me.CopyFromLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SyncWithOptionsButton = New DevExpress.XtraEditors.SimpleButton() With {.Name = NameOf(SyncWithOptionsButton), .Text = NameOf(SyncWithOptionsButton), .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.DownloadButton = New DevExpress.XtraEditors.SimpleButton() With {.Name = NameOf(DownloadButton), .Text = NameOf(DownloadButton), .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.FirstTabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.SyncWithOptionsButton, Me.DownloadButton})
        Me.SyncFilesButton = New DevExpress.XtraEditors.SimpleButton() With {.Name = NameOf(SyncFilesButton), .Text = NameOf(SyncFilesButton), .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.ShowLocalFilesButton = New DevExpress.XtraEditors.SimpleButton() With {.Name = NameOf(ShowLocalFilesButton), .Text = NameOf(ShowLocalFilesButton), .Dock = System.Windows.Forms.DockStyle.Bottom}
        Me.ThirdTabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.SyncFilesButton, Me.ShowLocalFilesButton})
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
