Partial Class AllocationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.TabControl01 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage02 = New DevExpress.XtraTab.XtraTabPage()
        Me.Picture55 = New DevExpress.XtraEditors.PictureEdit()
        Me.Group43 = New DevExpress.XtraEditors.GroupControl()
        Me.Grid44 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenu49 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView45 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Group31 = New DevExpress.XtraEditors.GroupControl()
        Me.Grid32 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenu34 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView33 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TextBox06 = New DevExpress.XtraEditors.TextEdit()
        Me.Label07 = New DevExpress.XtraEditors.LabelControl()
        Me.Label08 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox09 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox04 = New DevExpress.XtraEditors.TextEdit()
        Me.Label05 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPage12 = New DevExpress.XtraTab.XtraTabPage()
        Me.Group46 = New DevExpress.XtraEditors.GroupControl()
        Me.Grid47 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenu52 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView48 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Group37 = New DevExpress.XtraEditors.GroupControl()
        Me.Grid38 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenu40 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView39 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabPage03 = New DevExpress.XtraTab.XtraTabPage()
        Me.Group28 = New DevExpress.XtraEditors.GroupControl()
        Me.Grid29 = New DevExpress.XtraGrid.GridControl()
        Me.GridView30 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label24 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinBox25 = New DevExpress.XtraEditors.SpinEdit()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinBox27 = New DevExpress.XtraEditors.SpinEdit()
        Me.Group13 = New DevExpress.XtraEditors.GroupControl()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox15 = New DevExpress.XtraEditors.TextEdit()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox17 = New DevExpress.XtraEditors.TextEdit()
        Me.Label18 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox19 = New DevExpress.XtraEditors.TextEdit()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox21 = New DevExpress.XtraEditors.TextEdit()
        Me.Label22 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox23 = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox11 = New DevExpress.XtraEditors.TextEdit()
        Me.TabPage57 = New DevExpress.XtraTab.XtraTabPage()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Group58 = New DevExpress.XtraEditors.GroupControl()
        Me.Label59 = New DevExpress.XtraEditors.LabelControl()
        Me.Label61 = New DevExpress.XtraEditors.LabelControl()
        Me.Label62 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox63 = New DevExpress.XtraEditors.TextEdit()
        Me.Label64 = New DevExpress.XtraEditors.LabelControl()
        Me.Label65 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox66 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox67 = New DevExpress.XtraEditors.TextEdit()
        Me.Label68 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox69 = New DevExpress.XtraEditors.TextEdit()
        Me.Button60 = New DevExpress.XtraEditors.SimpleButton()
        Me.Group70 = New DevExpress.XtraEditors.GroupControl()
        Me.Grid71 = New DevExpress.XtraGrid.GridControl()
        Me.RowGrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TabControl01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl01.SuspendLayout()
        Me.TabPage02.SuspendLayout()
        CType(Me.Picture55.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group43.SuspendLayout()
        CType(Me.Grid44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu49.SuspendLayout()
        CType(Me.GridView45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group31.SuspendLayout()
        CType(Me.Grid32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu34.SuspendLayout()
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.Group46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group46.SuspendLayout()
        CType(Me.Grid47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu52.SuspendLayout()
        CType(Me.GridView48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group37.SuspendLayout()
        CType(Me.Grid38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu40.SuspendLayout()
        CType(Me.GridView39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage03.SuspendLayout()
        CType(Me.Group28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group28.SuspendLayout()
        CType(Me.Grid29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinBox25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinBox27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group13.SuspendLayout()
        CType(Me.TextBox15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage57.SuspendLayout()
        CType(Me.Group58, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group58.SuspendLayout()
        CType(Me.TextBox63.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox66.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox67.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox69.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group70, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group70.SuspendLayout()
        CType(Me.Grid71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsTab.SuspendLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl01
        '
        Me.TabControl01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl01.Location = New System.Drawing.Point(0, 0)
        Me.TabControl01.Name = "xtraTabControl"
        Me.TabControl01.SelectedTabPage = Me.TabPage02
        Me.TabControl01.Size = New System.Drawing.Size(525, 487)
        Me.TabControl01.TabIndex = 0
        Me.TabControl01.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage12, Me.TabPage02, Me.TabPage03, Me.TabPage57, Me.DetailsTab})
        '
        'TabPage02
        '
        Me.TabPage02.Controls.Add(Me.Picture55)
        Me.TabPage02.Controls.Add(Me.Group43)
        Me.TabPage02.Controls.Add(Me.Group31)
        Me.TabPage02.Controls.Add(Me.TextBox06)
        Me.TabPage02.Controls.Add(Me.Label07)
        Me.TabPage02.Controls.Add(Me.Label08)
        Me.TabPage02.Controls.Add(Me.TextBox09)
        Me.TabPage02.Controls.Add(Me.TextBox04)
        Me.TabPage02.Controls.Add(Me.Label05)
        Me.TabPage02.Name = "xtraTabPage2"
        Me.TabPage02.Size = New System.Drawing.Size(519, 459)
        Me.TabPage02.Text = "Detail DATA"
        '
        'Picture55
        '
        Me.Picture55.Location = New System.Drawing.Point(165, 29)
        Me.Picture55.Name = "PictureEdit1"
        Me.Picture55.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.Picture55.Size = New System.Drawing.Size(127, 120)
        Me.Picture55.TabIndex = 286
        '
        'Group43
        '
        Me.Group43.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group43.Controls.Add(Me.Grid44)
        Me.Group43.Location = New System.Drawing.Point(5, 307)
        Me.Group43.Name = "GroupControl9"
        Me.Group43.Size = New System.Drawing.Size(513, 157)
        Me.Group43.TabIndex = 285
        Me.Group43.Text = "Material"
        '
        'Grid44
        '
        Me.Grid44.ContextMenuStrip = Me.ContextMenu49
        Me.Grid44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid44.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid44.Location = New System.Drawing.Point(2, 21)
        Me.Grid44.MainView = Me.GridView45
        Me.Grid44.Name = "gridcontrol4"
        Me.Grid44.Size = New System.Drawing.Size(509, 134)
        Me.Grid44.TabIndex = 14
        Me.Grid44.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView45})
        '
        'ContextMenu49
        '
        Me.ContextMenu49.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem50, Me.MenuItem51})
        Me.ContextMenu49.Name = "ContextMenuDaftarBarang"
        Me.ContextMenu49.Size = New System.Drawing.Size(341, 48)
        '
        'MenuItem50
        '
        Me.MenuItem50.Image = ImageResources.GetBitmap410()
        Me.MenuItem50.Name = "btn_Add"
        Me.MenuItem50.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem50.Text = "Add Sparepart"
        '
        'MenuItem51
        '
        Me.MenuItem51.Image = ImageResources.GetBitmap1094()
        Me.MenuItem51.Name = "btn_Detail"
        Me.MenuItem51.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem51.Text = "Detail Sparepart"
        '
        'GridView45
        '
        Me.GridView45.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView45.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView45.Appearance.GroupRow.Options.UseFont = True
        Me.GridView45.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView45.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView45.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView45.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView45.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView45.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView45.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView45.Appearance.Row.Options.UseFont = True
        Me.GridView45.ColumnPanelRowHeight = 40
        Me.GridView45.GridControl = Me.Grid44
        Me.GridView45.Name = "gridview4"
        Me.GridView45.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView45.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView45.OptionsBehavior.Editable = False
        Me.GridView45.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView45.OptionsSelection.MultiSelect = True
        Me.GridView45.OptionsView.RowAutoHeight = True
        Me.GridView45.OptionsView.ShowGroupPanel = False
        '
        'Group31
        '
        Me.Group31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group31.Controls.Add(Me.Grid32)
        Me.Group31.Location = New System.Drawing.Point(3, 152)
        Me.Group31.Name = "xtraTabPage1"
        Me.Group31.Size = New System.Drawing.Size(513, 149)
        Me.Group31.TabIndex = 283
        Me.Group31.Text = "Detail Garansi"
        '
        'Grid32
        '
        Me.Grid32.ContextMenuStrip = Me.ContextMenu34
        Me.Grid32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid32.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid32.Location = New System.Drawing.Point(2, 21)
        Me.Grid32.MainView = Me.GridView33
        Me.Grid32.Name = "GroupControl3"
        Me.Grid32.Size = New System.Drawing.Size(509, 126)
        Me.Grid32.TabIndex = 14
        Me.Grid32.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView33})
        '
        'ContextMenu34
        '
        Me.ContextMenu34.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem35, Me.MenuItem36, Me.MenuItem56})
        Me.ContextMenu34.Name = "ContextMenuDaftarBarang"
        Me.ContextMenu34.Size = New System.Drawing.Size(293, 70)
        '
        'MenuItem35
        '
        Me.MenuItem35.Image = ImageResources.GetBitmap410()
        Me.MenuItem35.Name = "btn_Perdana"
        Me.MenuItem35.Size = New System.Drawing.Size(292, 22)
        Me.MenuItem35.Text = "Add Sparepart (Perdana)"
        '
        'MenuItem36
        '
        Me.MenuItem36.Image = ImageResources.GetBitmap1094()
        Me.MenuItem36.Name = "btn_Voucher"
        Me.MenuItem36.Size = New System.Drawing.Size(292, 22)
        Me.MenuItem36.Text = "Add Material (New Voucher)"
        '
        'MenuItem56
        '
        Me.MenuItem56.Image = ImageResources.GetBitmap410()
        Me.MenuItem56.Name = "btn_Karton"
        Me.MenuItem56.Size = New System.Drawing.Size(292, 22)
        Me.MenuItem56.Text = "Add Sparepart (New Karton)"
        '
        'GridView33
        '
        Me.GridView33.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView33.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView33.Appearance.GroupRow.Options.UseFont = True
        Me.GridView33.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView33.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView33.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView33.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView33.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView33.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView33.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView33.Appearance.Row.Options.UseFont = True
        Me.GridView33.ColumnPanelRowHeight = 40
        Me.GridView33.GridControl = Me.Grid32
        Me.GridView33.Name = "GridView3"
        Me.GridView33.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView33.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView33.OptionsBehavior.Editable = False
        Me.GridView33.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView33.OptionsSelection.MultiSelect = True
        Me.GridView33.OptionsView.RowAutoHeight = True
        Me.GridView33.OptionsView.ShowGroupPanel = False
        '
        'TextBox06
        '
        Me.TextBox06.Location = New System.Drawing.Point(84, 55)
        Me.TextBox06.Name = "Durasi"
        Me.TextBox06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox06.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextBox06.Properties.Appearance.Options.UseFont = True
        Me.TextBox06.Properties.Appearance.Options.UseForeColor = True
        Me.TextBox06.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox06.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox06.Properties.Mask.EditMask = "G"
        Me.TextBox06.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox06.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox06.Properties.NullText = "00:00:00"
        Me.TextBox06.Properties.ReadOnly = True
        Me.TextBox06.Size = New System.Drawing.Size(75, 26)
        Me.TextBox06.TabIndex = 260
        '
        'Label07
        '
        Me.Label07.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label07.Location = New System.Drawing.Point(84, 36)
        Me.Label07.Name = "If_Durasi"
        Me.Label07.Size = New System.Drawing.Size(67, 13)
        Me.Label07.TabIndex = 261
        Me.Label07.Text = "LabelControl1"
        '
        'Label08
        '
        Me.Label08.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label08.Location = New System.Drawing.Point(3, 8)
        Me.Label08.Name = "Bot"
        Me.Label08.Size = New System.Drawing.Size(52, 13)
        Me.Label08.TabIndex = 259
        Me.Label08.Text = "Bussines On"
        '
        'TextBox09
        '
        Me.TextBox09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox09.Location = New System.Drawing.Point(61, 5)
        Me.TextBox09.Name = "If_Bot"
        Me.TextBox09.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextBox09.Properties.Appearance.Options.UseForeColor = True
        Me.TextBox09.Properties.ReadOnly = True
        Me.TextBox09.Size = New System.Drawing.Size(455, 20)
        Me.TextBox09.TabIndex = 258
        '
        'TextBox04
        '
        Me.TextBox04.Location = New System.Drawing.Point(3, 55)
        Me.TextBox04.Name = CallerVerifier.GetString2(-1144279391)
        Me.TextBox04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox04.Properties.Appearance.Options.UseFont = True
        Me.TextBox04.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox04.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox04.Properties.Mask.EditMask = "G"
        Me.TextBox04.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox04.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox04.Properties.NullText = "00:00:00"
        Me.TextBox04.Properties.ReadOnly = True
        Me.TextBox04.Size = New System.Drawing.Size(75, 26)
        Me.TextBox04.TabIndex = 256
        '
        'Label05
        '
        Me.Label05.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label05.Location = New System.Drawing.Point(24, 36)
        Me.Label05.Name = "lbl_kerusakan"
        Me.Label05.Size = New System.Drawing.Size(42, 13)
        Me.Label05.TabIndex = 257
        Me.Label05.Text = "Category"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Group46)
        Me.TabPage12.Controls.Add(Me.Group37)
        Me.TabPage12.Name = "XtraTabPage3"
        Me.TabPage12.Size = New System.Drawing.Size(519, 459)
        Me.TabPage12.Text = "RECEIVE SPAREPART"
        '
        'Group46
        '
        Me.Group46.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group46.Controls.Add(Me.Grid47)
        Me.Group46.Location = New System.Drawing.Point(3, 212)
        Me.Group46.Name = CallerVerifier.GetString2(-1144102230)
        Me.Group46.Size = New System.Drawing.Size(511, 227)
        Me.Group46.TabIndex = 286
        Me.Group46.Text = CallerVerifier.GetString2(-1142791363)
        '
        'Grid47
        '
        Me.Grid47.ContextMenuStrip = Me.ContextMenu52
        Me.Grid47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid47.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid47.Location = New System.Drawing.Point(2, 21)
        Me.Grid47.MainView = Me.GridView48
        Me.Grid47.Name = CallerVerifier.GetString2(-1142723016)
        Me.Grid47.Size = New System.Drawing.Size(507, 204)
        Me.Grid47.TabIndex = 14
        Me.Grid47.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView48})
        '
        'ContextMenu52
        '
        Me.ContextMenu52.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem53, Me.MenuItem54})
        Me.ContextMenu52.Name = "ContextMenuDaftarBarang"
        Me.ContextMenu52.Size = New System.Drawing.Size(197, 48)
        '
        'MenuItem53
        '
        Me.MenuItem53.Image = ImageResources.GetBitmap410()
        Me.MenuItem53.Name = CallerVerifier.GetString2(-1144102313)
        Me.MenuItem53.Size = New System.Drawing.Size(196, 22)
        Me.MenuItem53.Text = "Add Sparepart"
        '
        'MenuItem54
        '
        Me.MenuItem54.Image = ImageResources.GetItemBitmap()
        Me.MenuItem54.Name = CallerVerifier.GetString2(-1144101911)
        Me.MenuItem54.Size = New System.Drawing.Size(196, 22)
        Me.MenuItem54.Text = CallerVerifier.GetString2(-1142790913)
        '
        'GridView48
        '
        Me.GridView48.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView48.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView48.Appearance.GroupRow.Options.UseFont = True
        Me.GridView48.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView48.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView48.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView48.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView48.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView48.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView48.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView48.Appearance.Row.Options.UseFont = True
        Me.GridView48.ColumnPanelRowHeight = 40
        Me.GridView48.GridControl = Me.Grid47
        Me.GridView48.Name = CallerVerifier.GetString2(-1142723064)
        Me.GridView48.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView48.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView48.OptionsBehavior.Editable = False
        Me.GridView48.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView48.OptionsSelection.MultiSelect = True
        Me.GridView48.OptionsView.RowAutoHeight = True
        Me.GridView48.OptionsView.ShowGroupPanel = False
        '
        'Group37
        '
        Me.Group37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group37.Controls.Add(Me.Grid38)
        Me.Group37.Location = New System.Drawing.Point(3, 3)
        Me.Group37.Name = "GroupControl8"
        Me.Group37.Size = New System.Drawing.Size(513, 203)
        Me.Group37.TabIndex = 284
        Me.Group37.Text = "DATA KARTON"
        '
        'Grid38
        '
        Me.Grid38.ContextMenuStrip = Me.ContextMenu40
        Me.Grid38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid38.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid38.Location = New System.Drawing.Point(2, 21)
        Me.Grid38.MainView = Me.GridView39
        Me.Grid38.Name = "GridControl2"
        Me.Grid38.Size = New System.Drawing.Size(509, 180)
        Me.Grid38.TabIndex = 14
        Me.Grid38.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView39})
        '
        'ContextMenu40
        '
        Me.ContextMenu40.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem41, Me.MenuItem42})
        Me.ContextMenu40.Name = "ContextMenuDaftarBarang"
        Me.ContextMenu40.Size = New System.Drawing.Size(341, 48)
        '
        'MenuItem41
        '
        Me.MenuItem41.Image = ImageResources.GetBitmap410()
        Me.MenuItem41.Name = "ContextMenu_Trf_mutasi"
        Me.MenuItem41.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem41.Text = "Add Sparepart"
        '
        'MenuItem42
        '
        Me.MenuItem42.Image = ImageResources.GetBitmap1094()
        Me.MenuItem42.Name = "DeleteSerial"
        Me.MenuItem42.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem42.Text = "Detail Sparepart"
        '
        'GridView39
        '
        Me.GridView39.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView39.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView39.Appearance.GroupRow.Options.UseFont = True
        Me.GridView39.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView39.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView39.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView39.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView39.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView39.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView39.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView39.Appearance.Row.Options.UseFont = True
        Me.GridView39.ColumnPanelRowHeight = 40
        Me.GridView39.GridControl = Me.Grid38
        Me.GridView39.Name = "GridView4"
        Me.GridView39.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView39.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView39.OptionsBehavior.Editable = False
        Me.GridView39.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView39.OptionsSelection.MultiSelect = True
        Me.GridView39.OptionsView.RowAutoHeight = True
        Me.GridView39.OptionsView.ShowGroupPanel = False
        '
        'TabPage03
        '
        Me.TabPage03.Controls.Add(Me.Group28)
        Me.TabPage03.Controls.Add(Me.Label24)
        Me.TabPage03.Controls.Add(Me.SpinBox25)
        Me.TabPage03.Controls.Add(Me.Label26)
        Me.TabPage03.Controls.Add(Me.SpinBox27)
        Me.TabPage03.Controls.Add(Me.Group13)
        Me.TabPage03.Controls.Add(Me.Label10)
        Me.TabPage03.Controls.Add(Me.TextBox11)
        Me.TabPage03.Name = "xtraTabPage4"
        Me.TabPage03.Size = New System.Drawing.Size(519, 459)
        Me.TabPage03.Text = "DB RETURN BO"
        '
        'Group28
        '
        Me.Group28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group28.Controls.Add(Me.Grid29)
        Me.Group28.Location = New System.Drawing.Point(3, 186)
        Me.Group28.Name = "GroupControl11"
        Me.Group28.Size = New System.Drawing.Size(513, 270)
        Me.Group28.TabIndex = 282
        Me.Group28.Text = "DATA BO"
        '
        'Grid29
        '
        Me.Grid29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid29.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid29.Location = New System.Drawing.Point(2, 21)
        Me.Grid29.MainView = Me.GridView30
        Me.Grid29.Name = "GridControl7"
        Me.Grid29.Size = New System.Drawing.Size(509, 247)
        Me.Grid29.TabIndex = 14
        Me.Grid29.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView30})
        '
        'GridView30
        '
        Me.GridView30.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView30.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView30.Appearance.GroupRow.Options.UseFont = True
        Me.GridView30.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView30.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView30.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView30.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView30.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView30.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView30.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView30.Appearance.Row.Options.UseFont = True
        Me.GridView30.ColumnPanelRowHeight = 40
        Me.GridView30.GridControl = Me.Grid29
        Me.GridView30.Name = "GridView8"
        Me.GridView30.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView30.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView30.OptionsBehavior.Editable = False
        Me.GridView30.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView30.OptionsSelection.MultiSelect = True
        Me.GridView30.OptionsView.RowAutoHeight = True
        Me.GridView30.OptionsView.ShowGroupPanel = False
        '
        'Label24
        '
        Me.Label24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label24.Location = New System.Drawing.Point(102, 54)
        Me.Label24.Name = "LabelControl4"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.TabIndex = 280
        Me.Label24.Text = "Tanggal Akhir:"
        '
        'SpinBox25
        '
        Me.SpinBox25.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinBox25.Location = New System.Drawing.Point(91, 73)
        Me.SpinBox25.Name = "TglAwalBO2"
        Me.SpinBox25.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinBox25.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinBox25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinBox25.Properties.EditFormat.FormatString = "G"
        Me.SpinBox25.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinBox25.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.SpinBox25.Properties.Mask.EditMask = "G"
        Me.SpinBox25.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinBox25.Size = New System.Drawing.Size(77, 20)
        Me.SpinBox25.TabIndex = 281
        '
        'Label26
        '
        Me.Label26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label26.Location = New System.Drawing.Point(38, 54)
        Me.Label26.Name = "LabelControl1"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 278
        Me.Label26.Text = "Tanggal :"
        '
        'SpinBox27
        '
        Me.SpinBox27.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinBox27.Location = New System.Drawing.Point(8, 73)
        Me.SpinBox27.Name = "GP_SnrTBL"
        Me.SpinBox27.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinBox27.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinBox27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinBox27.Properties.EditFormat.FormatString = "G"
        Me.SpinBox27.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinBox27.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.SpinBox27.Properties.Mask.EditMask = "G"
        Me.SpinBox27.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinBox27.Size = New System.Drawing.Size(77, 20)
        Me.SpinBox27.TabIndex = 279
        '
        'Group13
        '
        Me.Group13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group13.CaptionImage = ImageResources.GetBitmap0062()
        Me.Group13.Controls.Add(Me.Label14)
        Me.Group13.Controls.Add(Me.TextBox15)
        Me.Group13.Controls.Add(Me.Label16)
        Me.Group13.Controls.Add(Me.TextBox17)
        Me.Group13.Controls.Add(Me.Label18)
        Me.Group13.Controls.Add(Me.TextBox19)
        Me.Group13.Controls.Add(Me.Label20)
        Me.Group13.Controls.Add(Me.TextBox21)
        Me.Group13.Controls.Add(Me.Label22)
        Me.Group13.Controls.Add(Me.TextBox23)
        Me.Group13.Location = New System.Drawing.Point(3, 101)
        Me.Group13.Name = CallerVerifier.GetString2(-1144004115)
        Me.Group13.Size = New System.Drawing.Size(511, 79)
        Me.Group13.TabIndex = 262
        Me.Group13.Text = CallerVerifier.GetString2(-1144177638)
        '
        'Label14
        '
        Me.Label14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label14.Location = New System.Drawing.Point(155, 27)
        Me.Label14.Name = "AvailableReasonLBL"
        Me.Label14.Size = New System.Drawing.Size(65, 18)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "ALASAN B"
        '
        'TextBox15
        '
        Me.TextBox15.EditValue = "09-09-1999"
        Me.TextBox15.Location = New System.Drawing.Point(151, 51)
        Me.TextBox15.Name = "CmbAvailableReason"
        Me.TextBox15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox15.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox15.Properties.Appearance.Options.UseFont = True
        Me.TextBox15.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox15.Properties.Mask.BeepOnError = True
        Me.TextBox15.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.TextBox15.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox15.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox15.Properties.NullText = "00:00:00"
        Me.TextBox15.Properties.ReadOnly = True
        Me.TextBox15.Properties.ValidateOnEnterKey = True
        Me.TextBox15.Size = New System.Drawing.Size(73, 20)
        Me.TextBox15.TabIndex = 96
        '
        'Label16
        '
        Me.Label16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label16.Location = New System.Drawing.Point(297, 27)
        Me.Label16.Name = "GP_PartialTgllbl"
        Me.Label16.Size = New System.Drawing.Size(65, 17)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "Tgl Partial"
        '
        'TextBox17
        '
        Me.TextBox17.EditValue = CallerVerifier.GetString2(-1144492559)
        Me.TextBox17.Location = New System.Drawing.Point(297, 51)
        Me.TextBox17.Name = "ComboBox1"
        Me.TextBox17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox17.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox17.Properties.Appearance.Options.UseFont = True
        Me.TextBox17.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox17.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox17.Properties.Mask.BeepOnError = True
        Me.TextBox17.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.TextBox17.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox17.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox17.Properties.NullText = "00:00:00"
        Me.TextBox17.Properties.ReadOnly = True
        Me.TextBox17.Properties.ValidateOnEnterKey = True
        Me.TextBox17.Size = New System.Drawing.Size(73, 20)
        Me.TextBox17.TabIndex = 94
        '
        'Label18
        '
        Me.Label18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label18.Location = New System.Drawing.Point(226, 28)
        Me.Label18.Name = "snlbl"
        Me.Label18.Size = New System.Drawing.Size(65, 17)
        Me.Label18.TabIndex = 93
        Me.Label18.Text = "DELIVERY DATE"
        '
        'TextBox19
        '
        Me.TextBox19.EditValue = "09-09-1999"
        Me.TextBox19.Location = New System.Drawing.Point(224, 51)
        Me.TextBox19.Name = "txtSn"
        Me.TextBox19.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox19.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox19.Properties.Appearance.Options.UseFont = True
        Me.TextBox19.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox19.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox19.Properties.Mask.BeepOnError = True
        Me.TextBox19.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.TextBox19.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox19.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox19.Properties.NullText = "00:00:00"
        Me.TextBox19.Properties.ReadOnly = True
        Me.TextBox19.Properties.ValidateOnEnterKey = True
        Me.TextBox19.Size = New System.Drawing.Size(73, 20)
        Me.TextBox19.TabIndex = 92
        '
        'Label20
        '
        Me.Label20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label20.Location = New System.Drawing.Point(5, 28)
        Me.Label20.Name = "GP_Snrlbl"
        Me.Label20.Size = New System.Drawing.Size(65, 17)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "SNR CODE"
        '
        'TextBox21
        '
        Me.TextBox21.EditValue = "09-09-1999"
        Me.TextBox21.Location = New System.Drawing.Point(5, 51)
        Me.TextBox21.Name = "ComboBox2"
        Me.TextBox21.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox21.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox21.Properties.Appearance.Options.UseFont = True
        Me.TextBox21.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox21.Properties.Mask.BeepOnError = True
        Me.TextBox21.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.TextBox21.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox21.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox21.Properties.NullText = "00:00:00"
        Me.TextBox21.Properties.ReadOnly = True
        Me.TextBox21.Properties.ValidateOnEnterKey = True
        Me.TextBox21.Size = New System.Drawing.Size(73, 20)
        Me.TextBox21.TabIndex = 90
        '
        'Label22
        '
        Me.Label22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label22.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label22.Location = New System.Drawing.Point(84, 28)
        Me.Label22.Name = "BO_statuslbl"
        Me.Label22.Size = New System.Drawing.Size(65, 18)
        Me.Label22.TabIndex = 89
        Me.Label22.Text = "STATUS B"
        '
        'TextBox23
        '
        Me.TextBox23.EditValue = "09-09-1999"
        Me.TextBox23.Location = New System.Drawing.Point(78, 51)
        Me.TextBox23.Name = "txtst"
        Me.TextBox23.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox23.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox23.Properties.Appearance.Options.UseFont = True
        Me.TextBox23.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox23.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox23.Properties.Mask.BeepOnError = True
        Me.TextBox23.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144339293)
        Me.TextBox23.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox23.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox23.Properties.NullText = "00:00:00"
        Me.TextBox23.Properties.ReadOnly = True
        Me.TextBox23.Properties.ValidateOnEnterKey = True
        Me.TextBox23.Size = New System.Drawing.Size(73, 20)
        Me.TextBox23.TabIndex = 88
        '
        'Label10
        '
        Me.Label10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label10.Location = New System.Drawing.Point(3, 9)
        Me.Label10.Name = "Label7"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 261
        Me.Label10.Text = "ID Return BO :"
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.Location = New System.Drawing.Point(3, 28)
        Me.TextBox11.Name = "TextEdit3"
        Me.TextBox11.Properties.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(511, 20)
        Me.TextBox11.TabIndex = 260
        '
        'TabPage57
        '
        Me.TabPage57.Controls.Add(Me.SaveButton)
        Me.TabPage57.Controls.Add(Me.Group58)
        Me.TabPage57.Controls.Add(Me.Button60)
        Me.TabPage57.Controls.Add(Me.Group70)
        Me.TabPage57.Name = CallerVerifier.GetString2(-1142722596)
        Me.TabPage57.Size = New System.Drawing.Size(519, 459)
        Me.TabPage57.Text = "Status"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.LoadBitmap050()
        Me.SaveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SaveButton.Location = New System.Drawing.Point(355, 417)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1142757751)
        Me.SaveButton.Size = New System.Drawing.Size(157, 39)
        Me.SaveButton.TabIndex = 337
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = CallerVerifier.GetString2(-1144202078)
        '
        'Group58
        '
        Me.Group58.Controls.Add(Me.Label59)
        Me.Group58.Controls.Add(Me.Label61)
        Me.Group58.Controls.Add(Me.Label62)
        Me.Group58.Controls.Add(Me.TextBox63)
        Me.Group58.Controls.Add(Me.Label64)
        Me.Group58.Controls.Add(Me.Label65)
        Me.Group58.Controls.Add(Me.TextBox66)
        Me.Group58.Controls.Add(Me.TextBox67)
        Me.Group58.Controls.Add(Me.Label68)
        Me.Group58.Controls.Add(Me.TextBox69)
        Me.Group58.Location = New System.Drawing.Point(5, 374)
        Me.Group58.Name = "GroupControl4"
        Me.Group58.Size = New System.Drawing.Size(344, 82)
        Me.Group58.TabIndex = 336
        Me.Group58.Text = "Detail Produk Garansi"
        '
        'Label59
        '
        Me.Label59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label59.Location = New System.Drawing.Point(142, 21)
        Me.Label59.Name = "DurasiGaransi"
        Me.Label59.Size = New System.Drawing.Size(8, 13)
        Me.Label59.TabIndex = 340
        Me.Label59.Text = "T"
        '
        'Label61
        '
        Me.Label61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label61.Location = New System.Drawing.Point(75, 21)
        Me.Label61.Name = "NUD_DG"
        Me.Label61.Size = New System.Drawing.Size(4, 13)
        Me.Label61.TabIndex = 339
        Me.Label61.Text = CallerVerifier.GetString2(-1144104199)
        '
        'Label62
        '
        Me.Label62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label62.Location = New System.Drawing.Point(16, 21)
        Me.Label62.Name = "GP_PartialReasonlbl"
        Me.Label62.Size = New System.Drawing.Size(39, 13)
        Me.Label62.TabIndex = 338
        Me.Label62.Text = "Reason"
        '
        'TextBox63
        '
        Me.TextBox63.EditValue = "09-09-1999"
        Me.TextBox63.Location = New System.Drawing.Point(16, 40)
        Me.TextBox63.Name = "NUD_ALB"
        Me.TextBox63.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox63.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox63.Properties.Appearance.Options.UseFont = True
        Me.TextBox63.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox63.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox63.Properties.Mask.BeepOnError = True
        Me.TextBox63.Properties.Mask.EditMask = CallerVerifier.GetString2(-1142987509)
        Me.TextBox63.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox63.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox63.Properties.NullText = "00:00:00"
        Me.TextBox63.Properties.ReadOnly = True
        Me.TextBox63.Properties.ValidateOnEnterKey = True
        Me.TextBox63.Size = New System.Drawing.Size(65, 20)
        Me.TextBox63.TabIndex = 337
        Me.TextBox63.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label64.Location = New System.Drawing.Point(168, 21)
        Me.Label64.Name = "Nm_alasan"
        Me.Label64.Size = New System.Drawing.Size(34, 13)
        Me.Label64.TabIndex = 336
        Me.Label64.Text = "Status"
        '
        'Label65
        '
        Me.Label65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label65.Location = New System.Drawing.Point(98, 21)
        Me.Label65.Name = "LamaGaransi"
        Me.Label65.Size = New System.Drawing.Size(31, 13)
        Me.Label65.TabIndex = 335
        Me.Label65.Text = "Month"
        '
        'TextBox66
        '
        Me.TextBox66.EditValue = "09-09-1999"
        Me.TextBox66.Location = New System.Drawing.Point(85, 40)
        Me.TextBox66.Name = "NUD_LG"
        Me.TextBox66.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox66.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox66.Properties.Appearance.Options.UseFont = True
        Me.TextBox66.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox66.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox66.Properties.Mask.BeepOnError = True
        Me.TextBox66.Properties.Mask.EditMask = CallerVerifier.GetString2(-1142987509)
        Me.TextBox66.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox66.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox66.Properties.NullText = "00:00:00"
        Me.TextBox66.Properties.ReadOnly = True
        Me.TextBox66.Properties.ValidateOnEnterKey = True
        Me.TextBox66.Size = New System.Drawing.Size(65, 20)
        Me.TextBox66.TabIndex = 333
        Me.TextBox66.TabStop = False
        '
        'TextBox67
        '
        Me.TextBox67.EditValue = "09-09-1999"
        Me.TextBox67.Location = New System.Drawing.Point(156, 40)
        Me.TextBox67.Name = "NUD_SDG"
        Me.TextBox67.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox67.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox67.Properties.Appearance.Options.UseFont = True
        Me.TextBox67.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox67.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox67.Properties.Mask.BeepOnError = True
        Me.TextBox67.Properties.Mask.EditMask = CallerVerifier.GetString2(-1142987509)
        Me.TextBox67.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox67.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox67.Properties.NullText = "00:00:00"
        Me.TextBox67.Properties.ReadOnly = True
        Me.TextBox67.Properties.ValidateOnEnterKey = True
        Me.TextBox67.Size = New System.Drawing.Size(65, 20)
        Me.TextBox67.TabIndex = 334
        Me.TextBox67.TabStop = False
        '
        'Label68
        '
        Me.Label68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label68.Location = New System.Drawing.Point(237, 21)
        Me.Label68.Name = "nm_skb"
        Me.Label68.Size = New System.Drawing.Size(85, 13)
        Me.Label68.TabIndex = 288
        Me.Label68.Text = "Start Durasi Garansi"
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(237, 40)
        Me.TextBox69.Name = "NUD_Skb"
        Me.TextBox69.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox69.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextBox69.Properties.Appearance.Options.UseFont = True
        Me.TextBox69.Properties.Appearance.Options.UseForeColor = True
        Me.TextBox69.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox69.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextBox69.Properties.Mask.EditMask = "00:00:00 AM"
        Me.TextBox69.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBox69.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextBox69.Properties.NullText = "00:00:00"
        Me.TextBox69.Properties.ReadOnly = True
        Me.TextBox69.Size = New System.Drawing.Size(85, 32)
        Me.TextBox69.TabIndex = 287
        '
        'Button60
        '
        Me.Button60.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button60.Appearance.Options.UseFont = True
        Me.Button60.Image = ImageResources.LoadBitmap079()
        Me.Button60.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Button60.Location = New System.Drawing.Point(355, 374)
        Me.Button60.Name = CallerVerifier.GetString2(-1142722697)
        Me.Button60.Size = New System.Drawing.Size(157, 39)
        Me.Button60.TabIndex = 332
        Me.Button60.TabStop = False
        Me.Button60.Text = CallerVerifier.GetString2(-1144202452)
        Me.Button60.ToolTip = CallerVerifier.GetString2(-1142722729)
        '
        'Group70
        '
        Me.Group70.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group70.Controls.Add(Me.Grid71)
        Me.Group70.Location = New System.Drawing.Point(3, 3)
        Me.Group70.Name = CallerVerifier.GetString2(-1144249046)
        Me.Group70.Size = New System.Drawing.Size(513, 365)
        Me.Group70.TabIndex = 285
        Me.Group70.Text = CallerVerifier.GetString2(-1142722804)
        '
        'Grid71
        '
        Me.Grid71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid71.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid71.Location = New System.Drawing.Point(2, 21)
        Me.Grid71.MainView = Me.RowGrid
        Me.Grid71.Name = CallerVerifier.GetString2(-1142722323)
        Me.Grid71.Size = New System.Drawing.Size(509, 342)
        Me.Grid71.TabIndex = 14
        Me.Grid71.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RowGrid})
        '
        'RowGrid
        '
        Me.RowGrid.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowGrid.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.RowGrid.Appearance.GroupRow.Options.UseFont = True
        Me.RowGrid.Appearance.GroupRow.Options.UseForeColor = True
        Me.RowGrid.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowGrid.Appearance.HeaderPanel.Options.UseFont = True
        Me.RowGrid.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RowGrid.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RowGrid.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RowGrid.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowGrid.Appearance.Row.Options.UseFont = True
        Me.RowGrid.ColumnPanelRowHeight = 40
        Me.RowGrid.GridControl = Me.Grid71
        Me.RowGrid.Name = CallerVerifier.GetString2(-1142722307)
        Me.RowGrid.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RowGrid.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RowGrid.OptionsBehavior.Editable = False
        Me.RowGrid.OptionsNavigation.EnterMoveNextColumn = True
        Me.RowGrid.OptionsSelection.MultiSelect = True
        Me.RowGrid.OptionsView.RowAutoHeight = True
        Me.RowGrid.OptionsView.ShowGroupPanel = False
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.DateLabel)
        Me.DetailsTab.Controls.Add(Me.RateLabel)
        Me.DetailsTab.Controls.Add(Me.ValueEdit)
        Me.DetailsTab.Controls.Add(Me.ValueLabel)
        Me.DetailsTab.Controls.Add(Me.TotalEdit)
        Me.DetailsTab.Controls.Add(Me.TotalLabel)
        Me.DetailsTab.Controls.Add(Me.CodeEdit)
        Me.DetailsTab.Controls.Add(Me.CodeLabel)
        Me.DetailsTab.Controls.Add(Me.TitleEdit)
        Me.DetailsTab.Controls.Add(Me.TitleLabel)
        Me.DetailsTab.Name = CallerVerifier.GetString2(-1142722356)
        Me.DetailsTab.Size = New System.Drawing.Size(519, 459)
        Me.DetailsTab.Text = CallerVerifier.GetString2(-1144235299)
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(92, 47)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144240390)
        Me.DateLabel.Size = New System.Drawing.Size(8, 16)
        Me.DateLabel.TabIndex = 342
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144828889)
        '
        'RateLabel
        '
        Me.RateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RateLabel.Location = New System.Drawing.Point(198, 47)
        Me.RateLabel.Name = CallerVerifier.GetString2(-1144240917)
        Me.RateLabel.Size = New System.Drawing.Size(9, 16)
        Me.RateLabel.TabIndex = 341
        Me.RateLabel.Text = "T"
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(324, 44)
        Me.ValueEdit.Name = CallerVerifier.GetString2(-1143018658)
        Me.ValueEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ValueEdit.Properties.Appearance.Options.UseFont = True
        Me.ValueEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValueEdit.Properties.Mask.EditMask = "G"
        Me.ValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueEdit.Properties.NullText = "00:00:00"
        Me.ValueEdit.Properties.ReadOnly = True
        Me.ValueEdit.Size = New System.Drawing.Size(75, 26)
        Me.ValueEdit.TabIndex = 268
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValueLabel.Location = New System.Drawing.Point(338, 25)
        Me.ValueLabel.Name = CallerVerifier.GetString2(-1144249862)
        Me.ValueLabel.Size = New System.Drawing.Size(61, 13)
        Me.ValueLabel.TabIndex = 269
        Me.ValueLabel.Text = CallerVerifier.GetString2(-1142267040)
        '
        'TotalEdit
        '
        Me.TotalEdit.Location = New System.Drawing.Point(228, 44)
        Me.TotalEdit.Name = CallerVerifier.GetString2(-1143958493)
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = "G"
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.NullText = "00:00:00"
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(75, 26)
        Me.TotalEdit.TabIndex = 266
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(228, 25)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144250334)
        Me.TotalLabel.Size = New System.Drawing.Size(76, 13)
        Me.TotalLabel.TabIndex = 267
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1142722352)
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(106, 44)
        Me.CodeEdit.Name = CallerVerifier.GetString2(-1143958426)
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeEdit.Properties.Mask.EditMask = "G"
        Me.CodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.NullText = "00:00:00"
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(75, 26)
        Me.CodeEdit.TabIndex = 264
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(117, 25)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.CodeLabel.Size = New System.Drawing.Size(64, 13)
        Me.CodeLabel.TabIndex = 265
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1142685442)
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(11, 44)
        Me.TitleEdit.Name = CallerVerifier.GetString2(-1143958388)
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TitleEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TitleEdit.Properties.Mask.EditMask = "G"
        Me.TitleEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TitleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TitleEdit.Properties.NullText = "00:00:00"
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Size = New System.Drawing.Size(75, 26)
        Me.TitleEdit.TabIndex = 262
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(11, 25)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144229393)
        Me.TitleLabel.Size = New System.Drawing.Size(62, 13)
        Me.TitleLabel.TabIndex = 263
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144681235)
        '
        'AllocationForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 487)
        Me.Controls.Add(Me.TabControl01)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1142722377)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DETAIL DATA"
        Me.TopMost = True
        CType(Me.TabControl01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl01.ResumeLayout(False)
        Me.TabPage02.ResumeLayout(False)
        Me.TabPage02.PerformLayout()
        CType(Me.Picture55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group43, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group43.ResumeLayout(False)
        CType(Me.Grid44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu49.ResumeLayout(False)
        CType(Me.GridView45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group31.ResumeLayout(False)
        CType(Me.Grid32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu34.ResumeLayout(False)
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        CType(Me.Group46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group46.ResumeLayout(False)
        CType(Me.Grid47, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu52.ResumeLayout(False)
        CType(Me.GridView48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group37.ResumeLayout(False)
        CType(Me.Grid38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu40.ResumeLayout(False)
        CType(Me.GridView39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage03.ResumeLayout(False)
        Me.TabPage03.PerformLayout()
        CType(Me.Group28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group28.ResumeLayout(False)
        CType(Me.Grid29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinBox25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinBox27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group13.ResumeLayout(False)
        CType(Me.TextBox15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage57.ResumeLayout(False)
        CType(Me.Group58, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group58.ResumeLayout(False)
        Me.Group58.PerformLayout()
        CType(Me.TextBox63.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox66.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox67.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox69.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group70, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group70.ResumeLayout(False)
        CType(Me.Grid71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsTab.ResumeLayout(False)
        Me.DetailsTab.PerformLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
