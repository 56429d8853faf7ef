<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductImportForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductImportForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProductGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartSyncButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.ProductsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.VerboseCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OpenOutputButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeCategoriesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PickFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OutputFolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OutputFolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShowOnlyActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeImagesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeVariationsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CategoryCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoticeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SiteUrlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShowAdvancedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.ProductsTab.SuspendLayout()
        CType(Me.VerboseCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeCategoriesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputFolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowOnlyActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeImagesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeVariationsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiteUrlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowAdvancedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = CType(resources.GetObject("RefreshButton.ImageOptions.Image"), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(220, 58)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(122, 32)
        Me.RefreshButton.TabIndex = 0
        Me.RefreshButton.Text = "Fuente Categorias"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(183, 176)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(395, 21)
        Me.ProgressBar.TabIndex = 572
        '
        'CopyButton
        '
        Me.CopyButton.ImageOptions.Image = CType(resources.GetObject("CopyButton.ImageOptions.Image"), System.Drawing.Image)
        Me.CopyButton.Location = New System.Drawing.Point(3, 166)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(33, 31)
        Me.CopyButton.TabIndex = 571
        Me.CopyButton.ToolTip = "Copiar ID de Imágenes"
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(45, 173)
        Me.IncludeAllCheck.Name = "IncludeAllCheck"
        Me.IncludeAllCheck.Properties.Caption = "Incluir categorias actuales"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(132, 20)
        Me.IncludeAllCheck.TabIndex = 570
        '
        'ProductGrid
        '
        Me.ProductGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProductGrid.ContextMenuStrip = Me.GridContextMenu
        Me.ProductGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ProductGrid.Location = New System.Drawing.Point(3, 203)
        Me.ProductGrid.MainView = Me.ProductGridView
        Me.ProductGrid.Name = "ProductGrid"
        Me.ProductGrid.Size = New System.Drawing.Size(833, 398)
        Me.ProductGrid.TabIndex = 569
        Me.ProductGrid.UseEmbeddedNavigator = True
        Me.ProductGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ProductGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.MenuSeparator, Me.ReportMenuItem, Me.ShowLogMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(254, 76)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(resources.GetObject("CopyMenuItem.Image"), System.Drawing.Image)
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.CopyMenuItem.Text = "Copiar ID de Imágenes"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(250, 6)
        '
        'ReportMenuItem
        '
        Me.ReportMenuItem.Image = CType(resources.GetObject("ReportMenuItem.Image"), System.Drawing.Image)
        Me.ReportMenuItem.Name = "ReportMenuItem"
        Me.ReportMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ReportMenuItem.Text = "Copiar a Portapapeles"
        '
        'ShowLogMenuItem
        '
        Me.ShowLogMenuItem.Name = "ShowLogMenuItem"
        Me.ShowLogMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ShowLogMenuItem.Text = "Abrir en Browser"
        '
        'ProductGridView
        '
        Me.ProductGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProductGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ProductGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ProductGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ProductGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProductGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ProductGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ProductGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProductGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ProductGridView.Appearance.Row.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProductGridView.Appearance.Row.Options.UseFont = True
        Me.ProductGridView.ColumnPanelRowHeight = 23
        Me.ProductGridView.GridControl = Me.ProductGrid
        Me.ProductGridView.IndicatorWidth = 43
        Me.ProductGridView.Name = "ProductGridView"
        Me.ProductGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ProductGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ProductGridView.OptionsBehavior.Editable = False
        Me.ProductGridView.OptionsBehavior.ReadOnly = True
        Me.ProductGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ProductGridView.OptionsSelection.MultiSelect = True
        Me.ProductGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ProductGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ProductGridView.OptionsView.RowAutoHeight = True
        Me.ProductGridView.OptionsView.ShowGroupPanel = False
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = CType(ImageResources.GetBitmap0142(), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(348, 119)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(112, 32)
        Me.CancelButton.TabIndex = 575
        Me.CancelButton.Text = "Copiar Grid1"
        Me.CancelButton.Visible = False
        '
        'StartSyncButton
        '
        Me.StartSyncButton.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartSyncButton.Appearance.Options.UseFont = True
        Me.StartSyncButton.ImageOptions.Image = CType(ImageResources.GetBitmap43(), System.Drawing.Image)
        Me.StartSyncButton.Location = New System.Drawing.Point(3, 119)
        Me.StartSyncButton.Name = "StartSyncButton"
        Me.StartSyncButton.Size = New System.Drawing.Size(211, 32)
        ToolTipTitleItem1.Text = "+ Info"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Guarda a la tabla Temporal, los registros que que se usan como basede procesamien" &
    "to de imagenes"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.StartSyncButton.SuperTip = SuperToolTip1
        Me.StartSyncButton.TabIndex = 574
        Me.StartSyncButton.Text = "Guardar para trabajar"
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(183, 157)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(49, 13)
        Me.StatusLabel.TabIndex = 577
        Me.StatusLabel.Text = "Listo en %"
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.ProductsTab
        Me.MainTabs.Size = New System.Drawing.Size(845, 636)
        Me.MainTabs.TabIndex = 578
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ProductsTab, Me.SettingsTab})
        '
        'ProductsTab
        '
        Me.ProductsTab.Controls.Add(Me.VerboseCheck)
        Me.ProductsTab.Controls.Add(Me.OpenOutputButton)
        Me.ProductsTab.Controls.Add(Me.ExportButton)
        Me.ProductsTab.Controls.Add(Me.IncludeCategoriesCheck)
        Me.ProductsTab.Controls.Add(Me.PickFolderButton)
        Me.ProductsTab.Controls.Add(Me.OutputFolderEdit)
        Me.ProductsTab.Controls.Add(Me.OutputFolderLabel)
        Me.ProductsTab.Controls.Add(Me.ShowOnlyActiveCheck)
        Me.ProductsTab.Controls.Add(Me.IncludeImagesCheck)
        Me.ProductsTab.Controls.Add(Me.IncludeVariationsCheck)
        Me.ProductsTab.Controls.Add(Me.CategoryCaptionLabel)
        Me.ProductsTab.Controls.Add(Me.StatusCaptionLabel)
        Me.ProductsTab.Controls.Add(Me.CategoryLookUp)
        Me.ProductsTab.Controls.Add(Me.StatusLookUp)
        Me.ProductsTab.Controls.Add(Me.NoticeLabel)
        Me.ProductsTab.Controls.Add(Me.SiteUrlEdit)
        Me.ProductsTab.Controls.Add(Me.TitleLabel)
        Me.ProductsTab.Controls.Add(Me.ShowAdvancedCheck)
        Me.ProductsTab.Controls.Add(Me.HelpButton)
        Me.ProductsTab.Controls.Add(Me.CancelButton)
        Me.ProductsTab.Controls.Add(Me.StartSyncButton)
        Me.ProductsTab.Controls.Add(Me.ProductGrid)
        Me.ProductsTab.Controls.Add(Me.StatusLabel)
        Me.ProductsTab.Controls.Add(Me.RefreshButton)
        Me.ProductsTab.Controls.Add(Me.ProgressBar)
        Me.ProductsTab.Controls.Add(Me.IncludeAllCheck)
        Me.ProductsTab.Controls.Add(Me.CopyButton)
        Me.ProductsTab.Name = "ProductsTab"
        Me.ProductsTab.Size = New System.Drawing.Size(843, 611)
        Me.ProductsTab.Text = "Recopilación"
        '
        'VerboseCheck
        '
        Me.VerboseCheck.EditValue = True
        Me.VerboseCheck.Location = New System.Drawing.Point(220, 93)
        Me.VerboseCheck.Name = "VerboseCheck"
        Me.VerboseCheck.Properties.Caption = "Eliminar imagenes"
        Me.VerboseCheck.Size = New System.Drawing.Size(122, 20)
        ToolTipTitleItem2.Text = "+ Info"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Coloca en TRUE, para que antes de ejecutar el modulo, elimine las imagenes del Fo" &
    "lder"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.VerboseCheck.SuperTip = SuperToolTip2
        Me.VerboseCheck.TabIndex = 607
        '
        'OpenOutputButton
        '
        Me.OpenOutputButton.ImageOptions.Image = CType(ImageResources.BitmapResource083(), System.Drawing.Image)
        Me.OpenOutputButton.Location = New System.Drawing.Point(761, 4)
        Me.OpenOutputButton.Name = "OpenOutputButton"
        Me.OpenOutputButton.Size = New System.Drawing.Size(23, 19)
        Me.OpenOutputButton.TabIndex = 606
        Me.OpenOutputButton.Text = " "
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.ImageOptions.Image = CType(ImageResources.LoadBitmap121(), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(466, 119)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(186, 32)
        ToolTipTitleItem3.Text = "+ Info"
        ToolTipItem3.Text = "Crea una carpeta con el nombre concatenado en la ruta base en el campo superior"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ExportButton.SuperTip = SuperToolTip3
        Me.ExportButton.TabIndex = 605
        Me.ExportButton.Text = "Origen de Imagenes"
        '
        'IncludeCategoriesCheck
        '
        Me.IncludeCategoriesCheck.EditValue = True
        Me.IncludeCategoriesCheck.Location = New System.Drawing.Point(7, 94)
        Me.IncludeCategoriesCheck.Name = "IncludeCategoriesCheck"
        Me.IncludeCategoriesCheck.Properties.Caption = "Crear Carpetas"
        Me.IncludeCategoriesCheck.Size = New System.Drawing.Size(225, 20)
        ToolTipTitleItem4.Text = "+ Info"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Si hay varios productos vinculados, se creara si en TRUE, una carpeta con el nomb" &
    "re de producto principal"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.IncludeCategoriesCheck.SuperTip = SuperToolTip4
        Me.IncludeCategoriesCheck.TabIndex = 604
        '
        'PickFolderButton
        '
        Me.PickFolderButton.ImageOptions.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.PickFolderButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.PickFolderButton.Location = New System.Drawing.Point(220, 119)
        Me.PickFolderButton.Name = "PickFolderButton"
        Me.PickFolderButton.Size = New System.Drawing.Size(122, 32)
        ToolTipTitleItem5.Text = "+ Info"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.PickFolderButton.SuperTip = SuperToolTip5
        Me.PickFolderButton.TabIndex = 603
        Me.PickFolderButton.TabStop = False
        Me.PickFolderButton.Text = "Copiar estructura"
        '
        'OutputFolderEdit
        '
        Me.OutputFolderEdit.Enabled = False
        Me.OutputFolderEdit.Location = New System.Drawing.Point(372, 3)
        Me.OutputFolderEdit.Name = "OutputFolderEdit"
        Me.OutputFolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OutputFolderEdit.Size = New System.Drawing.Size(387, 20)
        Me.OutputFolderEdit.TabIndex = 601
        '
        'OutputFolderLabel
        '
        Me.OutputFolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.OutputFolderLabel.Location = New System.Drawing.Point(241, 6)
        Me.OutputFolderLabel.Name = "OutputFolderLabel"
        Me.OutputFolderLabel.Size = New System.Drawing.Size(124, 13)
        Me.OutputFolderLabel.TabIndex = 602
        Me.OutputFolderLabel.Text = "Destino de Categorías"
        '
        'ShowOnlyActiveCheck
        '
        Me.ShowOnlyActiveCheck.Location = New System.Drawing.Point(668, 60)
        Me.ShowOnlyActiveCheck.Name = "ShowOnlyActiveCheck"
        Me.ShowOnlyActiveCheck.Properties.Caption = "Carrusel Masivo"
        Me.ShowOnlyActiveCheck.Size = New System.Drawing.Size(139, 20)
        ToolTipTitleItem6.Text = "+ Info"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Cuando los productos son muchos y no pueden ser descargmaos en una sola llama a " &
    "la API, debe usarse esta opción"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ShowOnlyActiveCheck.SuperTip = SuperToolTip6
        Me.ShowOnlyActiveCheck.TabIndex = 600
        '
        'IncludeImagesCheck
        '
        Me.IncludeImagesCheck.EditValue = True
        Me.IncludeImagesCheck.Location = New System.Drawing.Point(668, 110)
        Me.IncludeImagesCheck.Name = "IncludeImagesCheck"
        Me.IncludeImagesCheck.Properties.Caption = "Reemplazar"
        Me.IncludeImagesCheck.Size = New System.Drawing.Size(116, 20)
        ToolTipTitleItem7.Text = "+ Info"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Reemplaza las categorias actuales por las seleccionadas"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.IncludeImagesCheck.SuperTip = SuperToolTip7
        Me.IncludeImagesCheck.TabIndex = 599
        '
        'IncludeVariationsCheck
        '
        Me.IncludeVariationsCheck.EditValue = True
        Me.IncludeVariationsCheck.Location = New System.Drawing.Point(668, 84)
        Me.IncludeVariationsCheck.Name = "IncludeVariationsCheck"
        Me.IncludeVariationsCheck.Properties.Caption = "Sin imágenes"
        Me.IncludeVariationsCheck.Size = New System.Drawing.Size(116, 20)
        ToolTipTitleItem8.Text = "+ Info"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Sobreescribe las imgenes de los registros seleccionados"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.IncludeVariationsCheck.SuperTip = SuperToolTip8
        Me.IncludeVariationsCheck.TabIndex = 598
        '
        'CategoryCaptionLabel
        '
        Me.CategoryCaptionLabel.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CategoryCaptionLabel.Appearance.Options.UseFont = True
        Me.CategoryCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CategoryCaptionLabel.Location = New System.Drawing.Point(427, 67)
        Me.CategoryCaptionLabel.Name = "CategoryCaptionLabel"
        Me.CategoryCaptionLabel.Size = New System.Drawing.Size(88, 13)
        Me.CategoryCaptionLabel.TabIndex = 596
        Me.CategoryCaptionLabel.Text = "Reglas:"
        '
        'StatusCaptionLabel
        '
        Me.StatusCaptionLabel.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StatusCaptionLabel.Appearance.Options.UseFont = True
        Me.StatusCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StatusCaptionLabel.Location = New System.Drawing.Point(430, 93)
        Me.StatusCaptionLabel.Name = "StatusCaptionLabel"
        Me.StatusCaptionLabel.Size = New System.Drawing.Size(85, 13)
        Me.StatusCaptionLabel.TabIndex = 597
        Me.StatusCaptionLabel.Text = "Añadir orden"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(528, 90)
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 9
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Size = New System.Drawing.Size(124, 20)
        Me.CategoryLookUp.TabIndex = 594
        '
        'StatusLookUp
        '
        Me.StatusLookUp.Location = New System.Drawing.Point(528, 64)
        Me.StatusLookUp.Name = "StatusLookUp"
        Me.StatusLookUp.Properties.BestFitRowCount = 100
        Me.StatusLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookUp.Properties.DropDownRows = 9
        Me.StatusLookUp.Properties.NullText = ""
        Me.StatusLookUp.Properties.ValidateOnEnterKey = True
        Me.StatusLookUp.Size = New System.Drawing.Size(124, 20)
        Me.StatusLookUp.TabIndex = 595
        '
        'NoticeLabel
        '
        Me.NoticeLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NoticeLabel.Appearance.Options.UseForeColor = True
        Me.NoticeLabel.Location = New System.Drawing.Point(7, 28)
        Me.NoticeLabel.Name = "NoticeLabel"
        Me.NoticeLabel.Size = New System.Drawing.Size(787, 13)
        Me.NoticeLabel.TabIndex = 591
        Me.NoticeLabel.Text = "Tip:  Digita el ID asiganido o el SKU seguido de : rellenado + termino de respald" &
    "o"
        '
        'SiteUrlEdit
        '
        Me.SiteUrlEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SiteUrlEdit.Enabled = False
        Me.SiteUrlEdit.Location = New System.Drawing.Point(106, 3)
        Me.SiteUrlEdit.Name = "SiteUrlEdit"
        Me.SiteUrlEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SiteUrlEdit.Size = New System.Drawing.Size(120, 20)
        Me.SiteUrlEdit.TabIndex = 586
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(11, 6)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(74, 13)
        Me.TitleLabel.TabIndex = 587
        Me.TitleLabel.Text = "Rellenar desde:"
        '
        'ShowAdvancedCheck
        '
        Me.ShowAdvancedCheck.EditValue = True
        Me.ShowAdvancedCheck.Location = New System.Drawing.Point(668, 136)
        Me.ShowAdvancedCheck.Name = "ShowAdvancedCheck"
        Me.ShowAdvancedCheck.Properties.Caption = "Con imágenes"
        Me.ShowAdvancedCheck.Size = New System.Drawing.Size(170, 20)
        ToolTipTitleItem9.Text = "+ Info"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString("ToolTipItem9.Text")
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.ShowAdvancedCheck.SuperTip = SuperToolTip9
        Me.ShowAdvancedCheck.TabIndex = 581
        Me.ShowAdvancedCheck.Visible = False
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.HelpButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.HelpButton.Location = New System.Drawing.Point(3, 58)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(211, 32)
        Me.HelpButton.TabIndex = 580
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = "Rellenar vacios"
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.BrowseButton)
        Me.SettingsTab.Controls.Add(Me.WarningLabel)
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.PageEnabled = False
        Me.SettingsTab.Size = New System.Drawing.Size(843, 611)
        Me.SettingsTab.Text = ""
        '
        'BrowseButton
        '
        Me.BrowseButton.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BrowseButton.Appearance.Options.UseFont = True
        Me.BrowseButton.ImageOptions.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(11, 58)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(241, 32)
        Me.BrowseButton.TabIndex = 584
        Me.BrowseButton.Text = "Crear Carpetas"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Appearance.Options.UseTextOptions = True
        Me.WarningLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(11, 3)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(678, 55)
        Me.WarningLabel.TabIndex = 578
        Me.WarningLabel.Text = "Tip:"
        '
        'ProductImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 636)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ProductImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Respaldo de Imágenes y Plantillas"
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.ProductsTab.ResumeLayout(False)
        Me.ProductsTab.PerformLayout()
        CType(Me.VerboseCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeCategoriesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputFolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowOnlyActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeImagesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeVariationsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiteUrlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowAdvancedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartSyncButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ProductsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SettingsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowAdvancedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SiteUrlEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoticeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowOnlyActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeImagesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeVariationsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OutputFolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutputFolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PickFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeCategoriesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenOutputButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VerboseCheck As DevExpress.XtraEditors.CheckEdit

End Class
