<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class PricingForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents InfoTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PricingTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BasePriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HistoryTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PriceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MinimumLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MinimumEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RetailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WholesaleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WholesaleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpecialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpecialEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MarkupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MarkupSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DiscountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LookupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LookupGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LookupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LookupAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LookupRemoveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProductsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ProductsAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductsOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HistoryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HistoryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents HistoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DetailsAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsEditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HistoryAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhotoEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LookupOpenItem As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.InfoTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.PhotoEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailsGrid = New DevExpress.XtraGrid.GridControl()
        Me.DetailsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DetailsAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsEditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LookupGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookupGrid = New DevExpress.XtraGrid.GridControl()
        Me.LookupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LookupAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookupRemoveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookupOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookupView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BasePriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PricingTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ListGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ListGrid = New DevExpress.XtraGrid.GridControl()
        Me.ListView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MarkupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MarkupSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.DiscountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DiscountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.PriceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MinimumLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MinimumEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RetailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WholesaleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WholesaleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CostLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CostEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SpecialLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SpecialEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HistoryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HistoryAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProductsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ProductsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ProductsAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.InfoTabPage.SuspendLayout()
        CType(Me.PhotoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.DetailsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsMenu.SuspendLayout()
        CType(Me.DetailsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupGroup.SuspendLayout()
        CType(Me.LookupGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupMenu.SuspendLayout()
        CType(Me.LookupView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BasePriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PricingTabPage.SuspendLayout()
        CType(Me.ListGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListGroup.SuspendLayout()
        CType(Me.ListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarkupSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PriceGroup.SuspendLayout()
        CType(Me.MinimumEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WholesaleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CostEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpecialEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryTabPage.SuspendLayout()
        CType(Me.HistoryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryGroup.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryMenu.SuspendLayout()
        CType(Me.HistoryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProductsGroup.SuspendLayout()
        CType(Me.ProductsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProductsMenu.SuspendLayout()
        CType(Me.ProductsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabControl.SelectedTabPage = Me.InfoTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(505, 515)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.InfoTabPage, Me.PricingTabPage, Me.HistoryTabPage})
        '
        'InfoTabPage
        '
        Me.InfoTabPage.Controls.Add(Me.PhotoEdit)
        Me.InfoTabPage.Controls.Add(Me.DetailsGroup)
        Me.InfoTabPage.Controls.Add(Me.LookupGroup)
        Me.InfoTabPage.Controls.Add(Me.TotalEdit)
        Me.InfoTabPage.Controls.Add(Me.TotalLabel)
        Me.InfoTabPage.Controls.Add(Me.TitleLabel)
        Me.InfoTabPage.Controls.Add(Me.NameEdit)
        Me.InfoTabPage.Controls.Add(Me.BasePriceEdit)
        Me.InfoTabPage.Controls.Add(Me.CodeLabel)
        Me.InfoTabPage.Name = CallerVerifier.GetString2(-1142792090)
        Me.InfoTabPage.Size = New System.Drawing.Size(499, 487)
        Me.InfoTabPage.Text = CallerVerifier.GetString2(-1144223305)
        '
        'PhotoEdit
        '
        Me.PhotoEdit.Location = New System.Drawing.Point(193, 29)
        Me.PhotoEdit.Name = CallerVerifier.GetString2(-1144059679)
        Me.PhotoEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PhotoEdit.Size = New System.Drawing.Size(127, 111)
        Me.PhotoEdit.TabIndex = 287
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.DetailsGrid)
        Me.DetailsGroup.Location = New System.Drawing.Point(3, 302)
        Me.DetailsGroup.Name = CallerVerifier.GetString2(-1142792117)
        Me.DetailsGroup.Size = New System.Drawing.Size(493, 190)
        Me.DetailsGroup.TabIndex = 285
        Me.DetailsGroup.Text = CallerVerifier.GetString2(-1142792100)
        '
        'DetailsGrid
        '
        Me.DetailsGrid.ContextMenuStrip = Me.DetailsMenu
        Me.DetailsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailsGrid.Location = New System.Drawing.Point(2, 21)
        Me.DetailsGrid.MainView = Me.DetailsView
        Me.DetailsGrid.Name = CallerVerifier.GetString2(-1142792185)
        Me.DetailsGrid.Size = New System.Drawing.Size(489, 167)
        Me.DetailsGrid.TabIndex = 14
        Me.DetailsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailsView})
        '
        'DetailsMenu
        '
        Me.DetailsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailsAddItem, Me.DetailsEditItem})
        Me.DetailsMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.DetailsMenu.Size = New System.Drawing.Size(315, 48)
        '
        'DetailsAddItem
        '
        Me.DetailsAddItem.Image = ImageResources.GetBitmap410()
        Me.DetailsAddItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.DetailsAddItem.Size = New System.Drawing.Size(314, 22)
        Me.DetailsAddItem.Text = CallerVerifier.GetString2(-1144102338)
        '
        'DetailsEditItem
        '
        Me.DetailsEditItem.Image = ImageResources.GetBitmap1094()
        Me.DetailsEditItem.Name = CallerVerifier.GetString2(-1143997920)
        Me.DetailsEditItem.Size = New System.Drawing.Size(314, 22)
        Me.DetailsEditItem.Text = CallerVerifier.GetString2(-1142791702)
        '
        'DetailsView
        '
        Me.DetailsView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DetailsView.Appearance.GroupRow.Options.UseFont = True
        Me.DetailsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DetailsView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsView.Appearance.Row.Options.UseFont = True
        Me.DetailsView.ColumnPanelRowHeight = 40
        Me.DetailsView.GridControl = Me.DetailsGrid
        Me.DetailsView.Name = CallerVerifier.GetString2(-1142791797)
        Me.DetailsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailsView.OptionsBehavior.Editable = False
        Me.DetailsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DetailsView.OptionsSelection.MultiSelect = True
        Me.DetailsView.OptionsView.RowAutoHeight = True
        Me.DetailsView.OptionsView.ShowGroupPanel = False
        '
        'LookupGroup
        '
        Me.LookupGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookupGroup.Controls.Add(Me.LookupGrid)
        Me.LookupGroup.Location = New System.Drawing.Point(3, 143)
        Me.LookupGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.LookupGroup.Size = New System.Drawing.Size(494, 153)
        Me.LookupGroup.TabIndex = 283
        Me.LookupGroup.Text = CallerVerifier.GetString2(-1144226075)
        '
        'LookupGrid
        '
        Me.LookupGrid.ContextMenuStrip = Me.LookupMenu
        Me.LookupGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LookupGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.LookupGrid.Location = New System.Drawing.Point(2, 21)
        Me.LookupGrid.MainView = Me.LookupView
        Me.LookupGrid.Name = CallerVerifier.GetString2(-1144241788)
        Me.LookupGrid.Size = New System.Drawing.Size(490, 130)
        Me.LookupGrid.TabIndex = 14
        Me.LookupGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LookupView})
        '
        'LookupMenu
        '
        Me.LookupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LookupAddItem, Me.LookupRemoveItem, Me.LookupOpenItem})
        Me.LookupMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.LookupMenu.Size = New System.Drawing.Size(298, 92)
        '
        'LookupAddItem
        '
        Me.LookupAddItem.Image = ImageResources.GetBitmap410()
        Me.LookupAddItem.Name = CallerVerifier.GetString2(-1144241776)
        Me.LookupAddItem.Size = New System.Drawing.Size(297, 22)
        Me.LookupAddItem.Text = CallerVerifier.GetString2(-1144241833)
        '
        'LookupRemoveItem
        '
        Me.LookupRemoveItem.Image = ImageResources.GetBitmap1094()
        Me.LookupRemoveItem.Name = CallerVerifier.GetString2(-1142791782)
        Me.LookupRemoveItem.Size = New System.Drawing.Size(297, 22)
        Me.LookupRemoveItem.Text = CallerVerifier.GetString2(-1142791881)
        '
        'LookupOpenItem
        '
        Me.LookupOpenItem.Image = ImageResources.GetBitmap410()
        Me.LookupOpenItem.Name = CallerVerifier.GetString2(-1142791488)
        Me.LookupOpenItem.Size = New System.Drawing.Size(297, 22)
        Me.LookupOpenItem.Text = CallerVerifier.GetString2(-1142791583)
        '
        'LookupView
        '
        Me.LookupView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.LookupView.Appearance.GroupRow.Options.UseFont = True
        Me.LookupView.Appearance.GroupRow.Options.UseForeColor = True
        Me.LookupView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupView.Appearance.HeaderPanel.Options.UseFont = True
        Me.LookupView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.LookupView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LookupView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LookupView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupView.Appearance.Row.Options.UseFont = True
        Me.LookupView.ColumnPanelRowHeight = 40
        Me.LookupView.GridControl = Me.LookupGrid
        Me.LookupView.Name = CallerVerifier.GetString2(-1142791628)
        Me.LookupView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookupView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookupView.OptionsBehavior.Editable = False
        Me.LookupView.OptionsNavigation.EnterMoveNextColumn = True
        Me.LookupView.OptionsSelection.MultiSelect = True
        Me.LookupView.OptionsView.RowAutoHeight = True
        Me.LookupView.OptionsView.ShowGroupPanel = False
        '
        'TotalEdit
        '
        Me.TotalEdit.Location = New System.Drawing.Point(84, 48)
        Me.TotalEdit.Name = CallerVerifier.GetString2(-1142791673)
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(75, 26)
        Me.TotalEdit.TabIndex = 260
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(92, 29)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.TotalLabel.Size = New System.Drawing.Size(67, 13)
        Me.TotalLabel.TabIndex = 261
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1142791189)
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(3, 8)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.TitleLabel.Size = New System.Drawing.Size(52, 13)
        Me.TitleLabel.TabIndex = 259
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144246832)
        '
        'NameEdit
        '
        Me.NameEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameEdit.Location = New System.Drawing.Point(61, 5)
        Me.NameEdit.Name = CallerVerifier.GetString2(-1144123753)
        Me.NameEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NameEdit.Properties.Appearance.Options.UseForeColor = True
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Size = New System.Drawing.Size(435, 20)
        Me.NameEdit.TabIndex = 258
        '
        'BasePriceEdit
        '
        Me.BasePriceEdit.Location = New System.Drawing.Point(3, 48)
        Me.BasePriceEdit.Name = CallerVerifier.GetString2(-1144279391)
        Me.BasePriceEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BasePriceEdit.Properties.Appearance.Options.UseFont = True
        Me.BasePriceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BasePriceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BasePriceEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.BasePriceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BasePriceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BasePriceEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.BasePriceEdit.Properties.ReadOnly = True
        Me.BasePriceEdit.Size = New System.Drawing.Size(75, 26)
        Me.BasePriceEdit.TabIndex = 256
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(25, 29)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144226502)
        Me.CodeLabel.Size = New System.Drawing.Size(42, 13)
        Me.CodeLabel.TabIndex = 257
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1144249026)
        '
        'PricingTabPage
        '
        Me.PricingTabPage.Controls.Add(Me.ListGroup)
        Me.PricingTabPage.Controls.Add(Me.MarkupLabel)
        Me.PricingTabPage.Controls.Add(Me.MarkupSpin)
        Me.PricingTabPage.Controls.Add(Me.DiscountLabel)
        Me.PricingTabPage.Controls.Add(Me.DiscountSpin)
        Me.PricingTabPage.Controls.Add(Me.PriceGroup)
        Me.PricingTabPage.Controls.Add(Me.ProductLabel)
        Me.PricingTabPage.Controls.Add(Me.ProductNameEdit)
        Me.PricingTabPage.Name = CallerVerifier.GetString2(-1142791180)
        Me.PricingTabPage.Size = New System.Drawing.Size(499, 487)
        Me.PricingTabPage.Text = CallerVerifier.GetString2(-1143567916)
        '
        'ListGroup
        '
        Me.ListGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListGroup.Controls.Add(Me.ListGrid)
        Me.ListGroup.Location = New System.Drawing.Point(3, 186)
        Me.ListGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.ListGroup.Size = New System.Drawing.Size(493, 298)
        Me.ListGroup.TabIndex = 282
        Me.ListGroup.Text = CallerVerifier.GetString2(-1142462943)
        '
        'ListGrid
        '
        Me.ListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ListGrid.Location = New System.Drawing.Point(2, 21)
        Me.ListGrid.MainView = Me.ListView
        Me.ListGrid.Name = CallerVerifier.GetString2(-1142791205)
        Me.ListGrid.Size = New System.Drawing.Size(489, 275)
        Me.ListGrid.TabIndex = 14
        Me.ListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ListView})
        '
        'ListView
        '
        Me.ListView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ListView.Appearance.GroupRow.Options.UseFont = True
        Me.ListView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ListView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ListView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ListView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ListView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListView.Appearance.Row.Options.UseFont = True
        Me.ListView.ColumnPanelRowHeight = 40
        Me.ListView.GridControl = Me.ListGrid
        Me.ListView.Name = CallerVerifier.GetString2(-1144057057)
        Me.ListView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ListView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ListView.OptionsBehavior.Editable = False
        Me.ListView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ListView.OptionsSelection.MultiSelect = True
        Me.ListView.OptionsView.RowAutoHeight = True
        Me.ListView.OptionsView.ShowGroupPanel = False
        '
        'MarkupLabel
        '
        Me.MarkupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MarkupLabel.Location = New System.Drawing.Point(102, 54)
        Me.MarkupLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.MarkupLabel.Size = New System.Drawing.Size(64, 13)
        Me.MarkupLabel.TabIndex = 280
        Me.MarkupLabel.Text = CallerVerifier.GetString2(-1144783095)
        '
        'MarkupSpin
        '
        Me.MarkupSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MarkupSpin.Location = New System.Drawing.Point(91, 73)
        Me.MarkupSpin.Name = CallerVerifier.GetString2(-1142791210)
        Me.MarkupSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.MarkupSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MarkupSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MarkupSpin.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144011333)
        Me.MarkupSpin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MarkupSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.MarkupSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.MarkupSpin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MarkupSpin.Size = New System.Drawing.Size(77, 20)
        Me.MarkupSpin.TabIndex = 281
        '
        'DiscountLabel
        '
        Me.DiscountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DiscountLabel.Location = New System.Drawing.Point(38, 54)
        Me.DiscountLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.DiscountLabel.Size = New System.Drawing.Size(47, 13)
        Me.DiscountLabel.TabIndex = 278
        Me.DiscountLabel.Text = CallerVerifier.GetString2(-1144234618)
        '
        'DiscountSpin
        '
        Me.DiscountSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DiscountSpin.Location = New System.Drawing.Point(8, 73)
        Me.DiscountSpin.Name = CallerVerifier.GetString2(-1142791264)
        Me.DiscountSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.DiscountSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DiscountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DiscountSpin.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144011333)
        Me.DiscountSpin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DiscountSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.DiscountSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.DiscountSpin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DiscountSpin.Size = New System.Drawing.Size(77, 20)
        Me.DiscountSpin.TabIndex = 279
        '
        'PriceGroup
        '
        Me.PriceGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PriceGroup.CaptionImage = ImageResources.GetBitmap0062()
        Me.PriceGroup.Controls.Add(Me.MinimumLabel)
        Me.PriceGroup.Controls.Add(Me.MinimumEdit)
        Me.PriceGroup.Controls.Add(Me.RetailLabel)
        Me.PriceGroup.Controls.Add(Me.RetailEdit)
        Me.PriceGroup.Controls.Add(Me.WholesaleLabel)
        Me.PriceGroup.Controls.Add(Me.WholesaleEdit)
        Me.PriceGroup.Controls.Add(Me.CostLabel)
        Me.PriceGroup.Controls.Add(Me.CostEdit)
        Me.PriceGroup.Controls.Add(Me.SpecialLabel)
        Me.PriceGroup.Controls.Add(Me.SpecialEdit)
        Me.PriceGroup.Location = New System.Drawing.Point(3, 101)
        Me.PriceGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.PriceGroup.Size = New System.Drawing.Size(493, 79)
        Me.PriceGroup.TabIndex = 262
        Me.PriceGroup.Text = CallerVerifier.GetString2(-1144177638)
        '
        'MinimumLabel
        '
        Me.MinimumLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MinimumLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MinimumLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MinimumLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MinimumLabel.Location = New System.Drawing.Point(155, 27)
        Me.MinimumLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.MinimumLabel.Size = New System.Drawing.Size(65, 18)
        Me.MinimumLabel.TabIndex = 97
        Me.MinimumLabel.Text = CallerVerifier.GetString2(-1142791242)
        '
        'MinimumEdit
        '
        Me.MinimumEdit.EditValue = CallerVerifier.GetString2(-1144339237)
        Me.MinimumEdit.Location = New System.Drawing.Point(151, 51)
        Me.MinimumEdit.Name = CallerVerifier.GetString2(-1143775954)
        Me.MinimumEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MinimumEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MinimumEdit.Properties.Appearance.Options.UseFont = True
        Me.MinimumEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MinimumEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MinimumEdit.Properties.Mask.BeepOnError = True
        Me.MinimumEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.MinimumEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.MinimumEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinimumEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.MinimumEdit.Properties.ReadOnly = True
        Me.MinimumEdit.Properties.ValidateOnEnterKey = True
        Me.MinimumEdit.Size = New System.Drawing.Size(73, 20)
        Me.MinimumEdit.TabIndex = 96
        '
        'RetailLabel
        '
        Me.RetailLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RetailLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RetailLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RetailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RetailLabel.Location = New System.Drawing.Point(297, 27)
        Me.RetailLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.RetailLabel.Size = New System.Drawing.Size(65, 17)
        Me.RetailLabel.TabIndex = 95
        Me.RetailLabel.Text = CallerVerifier.GetString2(-1144099987)
        '
        'RetailEdit
        '
        Me.RetailEdit.EditValue = CallerVerifier.GetString2(-1144492559)
        Me.RetailEdit.Location = New System.Drawing.Point(297, 51)
        Me.RetailEdit.Name = CallerVerifier.GetString2(-1144939980)
        Me.RetailEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RetailEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RetailEdit.Properties.Appearance.Options.UseFont = True
        Me.RetailEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RetailEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RetailEdit.Properties.Mask.BeepOnError = True
        Me.RetailEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.RetailEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RetailEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.RetailEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.RetailEdit.Properties.ReadOnly = True
        Me.RetailEdit.Properties.ValidateOnEnterKey = True
        Me.RetailEdit.Size = New System.Drawing.Size(73, 20)
        Me.RetailEdit.TabIndex = 94
        '
        'WholesaleLabel
        '
        Me.WholesaleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WholesaleLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WholesaleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WholesaleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WholesaleLabel.Location = New System.Drawing.Point(226, 28)
        Me.WholesaleLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.WholesaleLabel.Size = New System.Drawing.Size(65, 17)
        Me.WholesaleLabel.TabIndex = 93
        Me.WholesaleLabel.Text = CallerVerifier.GetString2(-1142791279)
        '
        'WholesaleEdit
        '
        Me.WholesaleEdit.EditValue = CallerVerifier.GetString2(-1144339237)
        Me.WholesaleEdit.Location = New System.Drawing.Point(224, 51)
        Me.WholesaleEdit.Name = CallerVerifier.GetString2(-1143775951)
        Me.WholesaleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.WholesaleEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WholesaleEdit.Properties.Appearance.Options.UseFont = True
        Me.WholesaleEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.WholesaleEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WholesaleEdit.Properties.Mask.BeepOnError = True
        Me.WholesaleEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.WholesaleEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.WholesaleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.WholesaleEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.WholesaleEdit.Properties.ReadOnly = True
        Me.WholesaleEdit.Properties.ValidateOnEnterKey = True
        Me.WholesaleEdit.Size = New System.Drawing.Size(73, 20)
        Me.WholesaleEdit.TabIndex = 92
        '
        'CostLabel
        '
        Me.CostLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CostLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CostLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CostLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CostLabel.Location = New System.Drawing.Point(5, 28)
        Me.CostLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.CostLabel.Size = New System.Drawing.Size(65, 17)
        Me.CostLabel.TabIndex = 91
        Me.CostLabel.Text = CallerVerifier.GetString2(-1142791302)
        '
        'CostEdit
        '
        Me.CostEdit.EditValue = CallerVerifier.GetString2(-1144339237)
        Me.CostEdit.Location = New System.Drawing.Point(5, 51)
        Me.CostEdit.Name = CallerVerifier.GetString2(-1143775928)
        Me.CostEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CostEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CostEdit.Properties.Appearance.Options.UseFont = True
        Me.CostEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CostEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CostEdit.Properties.Mask.BeepOnError = True
        Me.CostEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.CostEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CostEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CostEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.CostEdit.Properties.ReadOnly = True
        Me.CostEdit.Properties.ValidateOnEnterKey = True
        Me.CostEdit.Size = New System.Drawing.Size(73, 20)
        Me.CostEdit.TabIndex = 90
        '
        'SpecialLabel
        '
        Me.SpecialLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpecialLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SpecialLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SpecialLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SpecialLabel.Location = New System.Drawing.Point(84, 28)
        Me.SpecialLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.SpecialLabel.Size = New System.Drawing.Size(65, 18)
        Me.SpecialLabel.TabIndex = 89
        Me.SpecialLabel.Text = CallerVerifier.GetString2(-1144255698)
        '
        'SpecialEdit
        '
        Me.SpecialEdit.EditValue = CallerVerifier.GetString2(-1144339237)
        Me.SpecialEdit.Location = New System.Drawing.Point(78, 51)
        Me.SpecialEdit.Name = CallerVerifier.GetString2(-1143775905)
        Me.SpecialEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SpecialEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpecialEdit.Properties.Appearance.Options.UseFont = True
        Me.SpecialEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SpecialEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpecialEdit.Properties.Mask.BeepOnError = True
        Me.SpecialEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.SpecialEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SpecialEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpecialEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.SpecialEdit.Properties.ReadOnly = True
        Me.SpecialEdit.Properties.ValidateOnEnterKey = True
        Me.SpecialEdit.Size = New System.Drawing.Size(73, 20)
        Me.SpecialEdit.TabIndex = 88
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProductLabel.Location = New System.Drawing.Point(3, 9)
        Me.ProductLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.ProductLabel.Size = New System.Drawing.Size(73, 13)
        Me.ProductLabel.TabIndex = 261
        Me.ProductLabel.Text = CallerVerifier.GetString2(-1144853823)
        '
        'ProductNameEdit
        '
        Me.ProductNameEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProductNameEdit.Location = New System.Drawing.Point(3, 28)
        Me.ProductNameEdit.Name = CallerVerifier.GetString2(-1142791355)
        Me.ProductNameEdit.Properties.ReadOnly = True
        Me.ProductNameEdit.Size = New System.Drawing.Size(493, 20)
        Me.ProductNameEdit.TabIndex = 260
        '
        'HistoryTabPage
        '
        Me.HistoryTabPage.Controls.Add(Me.HistoryGroup)
        Me.HistoryTabPage.Controls.Add(Me.ProductsGroup)
        Me.HistoryTabPage.Name = CallerVerifier.GetString2(-1142791338)
        Me.HistoryTabPage.Size = New System.Drawing.Size(499, 487)
        Me.HistoryTabPage.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))
        '
        'HistoryGroup
        '
        Me.HistoryGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryGroup.Controls.Add(Me.HistoryGrid)
        Me.HistoryGroup.Location = New System.Drawing.Point(3, 212)
        Me.HistoryGroup.Name = CallerVerifier.GetString2(-1144102230)
        Me.HistoryGroup.Size = New System.Drawing.Size(493, 249)
        Me.HistoryGroup.TabIndex = 286
        Me.HistoryGroup.Text = CallerVerifier.GetString2(-1142791363)
        '
        'HistoryGrid
        '
        Me.HistoryGrid.ContextMenuStrip = Me.HistoryMenu
        Me.HistoryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.HistoryGrid.Location = New System.Drawing.Point(2, 21)
        Me.HistoryGrid.MainView = Me.HistoryView
        Me.HistoryGrid.Name = CallerVerifier.GetString2(-1142790936)
        Me.HistoryGrid.Size = New System.Drawing.Size(489, 226)
        Me.HistoryGrid.TabIndex = 14
        Me.HistoryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.HistoryView})
        '
        'HistoryMenu
        '
        Me.HistoryMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HistoryAddItem, Me.HistoryOpenItem})
        Me.HistoryMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.HistoryMenu.Size = New System.Drawing.Size(193, 48)
        '
        'HistoryAddItem
        '
        Me.HistoryAddItem.Image = ImageResources.GetBitmap410()
        Me.HistoryAddItem.Name = CallerVerifier.GetString2(-1144102313)
        Me.HistoryAddItem.Size = New System.Drawing.Size(192, 22)
        Me.HistoryAddItem.Text = CallerVerifier.GetString2(-1144102338)
        '
        'HistoryOpenItem
        '
        Me.HistoryOpenItem.Image = ImageResources.GetOpenBitmap()
        Me.HistoryOpenItem.Name = CallerVerifier.GetString2(-1144101911)
        Me.HistoryOpenItem.Size = New System.Drawing.Size(192, 22)
        Me.HistoryOpenItem.Text = CallerVerifier.GetString2(-1142790913)
        '
        'HistoryView
        '
        Me.HistoryView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.HistoryView.Appearance.GroupRow.Options.UseFont = True
        Me.HistoryView.Appearance.GroupRow.Options.UseForeColor = True
        Me.HistoryView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.HeaderPanel.Options.UseFont = True
        Me.HistoryView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.HistoryView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HistoryView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.HistoryView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.Row.Options.UseFont = True
        Me.HistoryView.ColumnPanelRowHeight = 40
        Me.HistoryView.GridControl = Me.HistoryGrid
        Me.HistoryView.Name = CallerVerifier.GetString2(-1142790948)
        Me.HistoryView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.HistoryView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.HistoryView.OptionsBehavior.Editable = False
        Me.HistoryView.OptionsNavigation.EnterMoveNextColumn = True
        Me.HistoryView.OptionsSelection.MultiSelect = True
        Me.HistoryView.OptionsView.RowAutoHeight = True
        Me.HistoryView.OptionsView.ShowGroupPanel = False
        '
        'ProductsGroup
        '
        Me.ProductsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProductsGroup.Controls.Add(Me.ProductsGrid)
        Me.ProductsGroup.Location = New System.Drawing.Point(3, 3)
        Me.ProductsGroup.Name = CallerVerifier.GetString2(-1142958821)
        Me.ProductsGroup.Size = New System.Drawing.Size(493, 203)
        Me.ProductsGroup.TabIndex = 284
        Me.ProductsGroup.Text = CallerVerifier.GetString2(-1142791006)
        '
        'ProductsGrid
        '
        Me.ProductsGrid.ContextMenuStrip = Me.ProductsMenu
        Me.ProductsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ProductsGrid.Location = New System.Drawing.Point(2, 21)
        Me.ProductsGrid.MainView = Me.ProductsView
        Me.ProductsGrid.Name = CallerVerifier.GetString2(-1142791041)
        Me.ProductsGrid.Size = New System.Drawing.Size(489, 180)
        Me.ProductsGrid.TabIndex = 14
        Me.ProductsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ProductsView})
        '
        'ProductsMenu
        '
        Me.ProductsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProductsAddItem, Me.ProductsOpenItem})
        Me.ProductsMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.ProductsMenu.Size = New System.Drawing.Size(315, 48)
        '
        'ProductsAddItem
        '
        Me.ProductsAddItem.Image = ImageResources.GetBitmap410()
        Me.ProductsAddItem.Name = CallerVerifier.GetString2(-1142791096)
        Me.ProductsAddItem.Size = New System.Drawing.Size(314, 22)
        Me.ProductsAddItem.Text = CallerVerifier.GetString2(-1144102338)
        '
        'ProductsOpenItem
        '
        Me.ProductsOpenItem.Image = ImageResources.GetBitmap1094()
        Me.ProductsOpenItem.Name = CallerVerifier.GetString2(-1142791125)
        Me.ProductsOpenItem.Size = New System.Drawing.Size(314, 22)
        Me.ProductsOpenItem.Text = CallerVerifier.GetString2(-1142791702)
        '
        'ProductsView
        '
        Me.ProductsView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProductsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ProductsView.Appearance.GroupRow.Options.UseFont = True
        Me.ProductsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ProductsView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProductsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ProductsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ProductsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProductsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ProductsView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProductsView.Appearance.Row.Options.UseFont = True
        Me.ProductsView.ColumnPanelRowHeight = 40
        Me.ProductsView.GridControl = Me.ProductsGrid
        Me.ProductsView.Name = CallerVerifier.GetString2(-1142791118)
        Me.ProductsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProductsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProductsView.OptionsBehavior.Editable = False
        Me.ProductsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ProductsView.OptionsSelection.MultiSelect = True
        Me.ProductsView.OptionsView.RowAutoHeight = True
        Me.ProductsView.OptionsView.ShowGroupPanel = False
        '
        'PricingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 515)
        Me.Controls.Add(Me.MainTabControl)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1142791166)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142082788)
        Me.TopMost = True
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.InfoTabPage.ResumeLayout(False)
        Me.InfoTabPage.PerformLayout()
        CType(Me.PhotoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        CType(Me.DetailsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsMenu.ResumeLayout(False)
        CType(Me.DetailsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupGroup.ResumeLayout(False)
        CType(Me.LookupGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupMenu.ResumeLayout(False)
        CType(Me.LookupView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BasePriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PricingTabPage.ResumeLayout(False)
        Me.PricingTabPage.PerformLayout()
        CType(Me.ListGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListGroup.ResumeLayout(False)
        CType(Me.ListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarkupSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PriceGroup.ResumeLayout(False)
        CType(Me.MinimumEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WholesaleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CostEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpecialEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryTabPage.ResumeLayout(False)
        CType(Me.HistoryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryGroup.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryMenu.ResumeLayout(False)
        CType(Me.HistoryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProductsGroup.ResumeLayout(False)
        CType(Me.ProductsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProductsMenu.ResumeLayout(False)
        CType(Me.ProductsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
