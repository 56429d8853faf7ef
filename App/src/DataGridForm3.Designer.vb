Partial Public NotInheritable Class DataGridForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm3))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.Separación_9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar1 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem01 = New DevExpress.XtraBars.BarEditItem()
        Me.TextEditItem01 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BbtnActualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.Bar()
        Me.Separación_24 = New DevExpress.XtraBars.BarSubItem()
        Me.Exportar_26 = New DevExpress.XtraBars.BarButtonItem()
        Me.Filtro_3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.Separación_8 = New DevExpress.XtraBars.BarCheckItem()
        Me.Global_Filter_1 = New DevExpress.XtraBars.BarCheckItem()
        Me.Separación_26 = New DevExpress.XtraBars.BarCheckItem()
        Me.Agrupar_2 = New DevExpress.XtraBars.BarButtonItem()
        Me.Filtro_2 = New DevExpress.XtraBars.BarCheckItem()
        Me.Separación_10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.Separación_11 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Agrupar_1 = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.CMSelecion = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.tsmGestionVistas = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDisenoCorreo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator07 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmRecargarDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem09 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator02 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator03 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator04 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator01 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator05 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator06 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator08 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAyuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator09 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnEstado = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer01 = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditItem01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSelecion.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer01.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer01.Panel1.SuspendLayout()
        CType(Me.SplitContainer01.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer01.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenu, Me.StatusBar1, Me.BarSubItem5})
        Me.BarManager.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.Agrupar_1, Me.Global_Filter_1, Me.BarButtonItem2, Me.BarButtonItem7, Me.Separación_26, Me.BarStaticItem1, Me.Separación_10, Me.Filtro_2, Me.Agrupar_2, Me.BarEditItem2, Me.BarSubItem4, Me.BarSubItem8, Me.Separación_8, Me.BarCheckItem4, Me.BarSubItem3, Me.Separación_9, Me.BarButtonItem24, Me.BarButtonItem3, Me.Separación_11, Me.Separación_24, Me.Exportar_26, Me.Filtro_3, Me.BarButtonItem31, Me.BbtnActualizar, Me.EditItem01})
        Me.BarManager.MainMenu = Me.MainMenu
        Me.BarManager.MaxItemId = 34
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.TextEditItem01})
        Me.BarManager.StatusBar = Me.StatusBar1
        '
        'MainMenu
        '
        Me.MainMenu.BarName = "Barra de menús principal"
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem8)})
        Me.MainMenu.OptionsBar.AllowQuickCustomization = False
        Me.MainMenu.OptionsBar.DrawDragBorder = False
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        Me.MainMenu.Text = "Barra de menús principal"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Trazo"
        Me.BarSubItem8.Id = 20
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem4)})
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Vista"
        Me.BarSubItem3.Id = 23
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Separación_9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'Separación_9
        '
        Me.Separación_9.Caption = "Edición Agrupada"
        Me.Separación_9.Id = 24
        Me.Separación_9.Name = "Separación_9"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Diseño Tarjeta"
        Me.BarButtonItem24.Id = 25
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BarCheckItem4
        '
        Me.BarCheckItem4.BindableChecked = True
        Me.BarCheckItem4.Caption = "Customizacion"
        Me.BarCheckItem4.Checked = True
        Me.BarCheckItem4.Id = 22
        Me.BarCheckItem4.Name = "BarCheckItem4"
        '
        'StatusBar1
        '
        Me.StatusBar1.BarName = "Barra de estado"
        Me.StatusBar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar1.DockCol = 0
        Me.StatusBar1.DockRow = 0
        Me.StatusBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItem2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem01, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BbtnActualizar)})
        Me.StatusBar1.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar1.OptionsBar.DrawDragBorder = False
        Me.StatusBar1.OptionsBar.UseWholeRow = True
        Me.StatusBar1.Text = "Barra de estado"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Ayuda"
        Me.BarButtonItem2.Id = 6
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Estado"
        Me.BarEditItem2.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItem2.EditWidth = 170
        Me.BarEditItem2.Id = 17
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Actualizar Estado"
        Me.BarSubItem4.Id = 18
        Me.BarSubItem4.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BarSubItem4.Name = "BarSubItem4"
        Me.BarSubItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditItem01
        '
        Me.EditItem01.Caption = "Tienda"
        Me.EditItem01.Edit = Me.TextEditItem01
        Me.EditItem01.EditValue = "Multiples tiendas"
        Me.EditItem01.Id = 33
        Me.EditItem01.Name = "CbTiendas"
        Me.EditItem01.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'TextEditItem01
        '
        Me.TextEditItem01.Appearance.Options.UseTextOptions = True
        Me.TextEditItem01.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.TextEditItem01.AutoHeight = False
        Me.TextEditItem01.Name = "RepositoryItemTextEdit3"
        '
        'BbtnActualizar
        '
        Me.BbtnActualizar.Caption = "Actualizar"
        Me.BbtnActualizar.Id = 32
        Me.BbtnActualizar.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.BbtnActualizar.Name = "BbtnActualizar"
        Me.BbtnActualizar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem5
        '
        Me.BarSubItem5.BarName = "Barra_Haerramientas_cab"
        Me.BarSubItem5.DockCol = 0
        Me.BarSubItem5.DockRow = 1
        Me.BarSubItem5.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Separación_24), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.Separación_8, True), New DevExpress.XtraBars.LinkPersistInfo(Me.Global_Filter_1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.Separación_26), New DevExpress.XtraBars.LinkPersistInfo(Me.Agrupar_2), New DevExpress.XtraBars.LinkPersistInfo(Me.Filtro_2), New DevExpress.XtraBars.LinkPersistInfo(Me.Separación_10, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.Separación_11)})
        Me.BarSubItem5.Text = "Barra_Haerramientas_cab"
        '
        'Separación_24
        '
        Me.Separación_24.Caption = "Recargar Datos"
        Me.Separación_24.Id = 28
        Me.Separación_24.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.Separación_24.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Exportar_26), New DevExpress.XtraBars.LinkPersistInfo(Me.Filtro_3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem31)})
        Me.Separación_24.Name = "Separación_24"
        Me.Separación_24.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Exportar_26
        '
        Me.Exportar_26.Caption = "Gestion Vistas"
        Me.Exportar_26.Id = 29
        Me.Exportar_26.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.Exportar_26.Name = "Exportar_26"
        Me.Exportar_26.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Filtro_3
        '
        Me.Filtro_3.Caption = "Editar Correo"
        Me.Filtro_3.Id = 30
        Me.Filtro_3.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.Filtro_3.Name = "Filtro_3"
        Me.Filtro_3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "BarButtonItem31"
        Me.BarButtonItem31.Id = 31
        Me.BarButtonItem31.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Estado"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Separación_8
        '
        Me.Separación_8.BindableChecked = True
        Me.Separación_8.Caption = "Global Filter"
        Me.Separación_8.Checked = True
        Me.Separación_8.Id = 21
        Me.Separación_8.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.Separación_8.Name = "Separación_8"
        Me.Separación_8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Global_Filter_1
        '
        Me.Global_Filter_1.AllowRightClickInMenu = False
        Me.Global_Filter_1.Caption = "Global Filter"
        Me.Global_Filter_1.Id = 5
        Me.Global_Filter_1.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.Global_Filter_1.Name = "Global_Filter_1"
        Me.Global_Filter_1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Separación_26
        '
        Me.Separación_26.Caption = "Estado"
        Me.Separación_26.Id = 8
        Me.Separación_26.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.Separación_26.Name = "Separación_26"
        Me.Separación_26.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Agrupar_2
        '
        Me.Agrupar_2.Caption = "Agrupar"
        Me.Agrupar_2.Id = 16
        Me.Agrupar_2.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.Agrupar_2.Name = "Agrupar_2"
        Me.Agrupar_2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Filtro_2
        '
        Me.Filtro_2.Caption = "Filtro 2"
        Me.Filtro_2.Id = 14
        Me.Filtro_2.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.Filtro_2.Name = "Filtro_2"
        Me.Filtro_2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Separación_10
        '
        Me.Separación_10.Caption = "Vista"
        Me.Separación_10.Id = 12
        Me.Separación_10.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.Separación_10.Name = "Separación_10"
        Me.Separación_10.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Acceso Clientes"
        Me.BarButtonItem3.Id = 26
        Me.BarButtonItem3.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Separación_11
        '
        Me.Separación_11.Caption = "Filtro 3"
        Me.Separación_11.Id = 27
        Me.Separación_11.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.Separación_11.Name = "Separación_11"
        Me.Separación_11.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager
        Me.BarDockControlTop.Size = New System.Drawing.Size(1007, 53)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 583)
        Me.BarDockControlBottom.Manager = Me.BarManager
        Me.BarDockControlBottom.Size = New System.Drawing.Size(1007, 26)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControlLeft.Manager = Me.BarManager
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 530)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(1007, 53)
        Me.BarDockControlRight.Manager = Me.BarManager
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 530)
        '
        'Agrupar_1
        '
        Me.Agrupar_1.Caption = "Agrupar"
        Me.Agrupar_1.Id = 1
        Me.Agrupar_1.Name = "Agrupar_1"
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.CMSelecion
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1007, 530)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'CMSelecion
        '
        Me.CMSelecion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmGestionVistas, Me.tsmDisenoCorreo, Me.MenuItem35, Me.Separator15, Me.MenuItem36, Me.MenuItem37, Me.Separator07, Me.tsmRecargarDatos, Me.MenuItem42, Me.MenuItem12, Me.Separator08, Me.MenuItem31, Me.MenuItem33, Me.tsmAyuda, Me.MenuItem26, Me.MenuItem27, Me.Separator11, Me.MenuItem11, Me.MenuItem20, Me.Separator09, Me.MenuItem21, Me.Separator10, Me.MenuItem24, Me.MenuItem22, Me.MenuItem23})
        Me.CMSelecion.Name = "CMSelecion"
        Me.CMSelecion.Size = New System.Drawing.Size(393, 480)
        '
        'tsmGestionVistas
        '
        Me.tsmGestionVistas.Image = ImageResources.GetBitmap303()
        Me.tsmGestionVistas.Name = "tsmGestionVistas"
        Me.tsmGestionVistas.Size = New System.Drawing.Size(392, 22)
        Me.tsmGestionVistas.Text = "Gestion Vistas"
        '
        'tsmDisenoCorreo
        '
        Me.tsmDisenoCorreo.Image = ImageResources.BitmapResource024()
        Me.tsmDisenoCorreo.Name = "tsmDisenoCorreo"
        Me.tsmDisenoCorreo.Size = New System.Drawing.Size(392, 22)
        Me.tsmDisenoCorreo.Text = "Editar Correo"
        '
        'MenuItem35
        '
        Me.MenuItem35.Image = ImageResources.BitmapResource008()
        Me.MenuItem35.Name = "MenuItem35"
        Me.MenuItem35.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem35.Text = "MenuItem35"
        '
        'Separator15
        '
        Me.Separator15.Name = "Separator15"
        Me.Separator15.Size = New System.Drawing.Size(389, 6)
        '
        'MenuItem36
        '
        Me.MenuItem36.Image = ImageResources.GetBitmap085()
        Me.MenuItem36.Name = "MenuItem36"
        Me.MenuItem36.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem36.Text = "MenuItem36"
        '
        'MenuItem37
        '
        Me.MenuItem37.Image = ImageResources.GetBitmap091()
        Me.MenuItem37.Name = "MenuItem37"
        Me.MenuItem37.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem37.Text = "MenuItem37"
        '
        'Separator07
        '
        Me.Separator07.Name = "Separator07"
        Me.Separator07.Size = New System.Drawing.Size(389, 6)
        '
        'tsmRecargarDatos
        '
        Me.tsmRecargarDatos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem09, Me.Separator02, Me.MenuItem38, Me.MenuItem39, Me.Separator03, Me.MenuItem40, Me.MenuItem41, Me.Separator13, Me.MenuItem29, Me.MenuItem30, Me.Separator14, Me.MenuItem34})
        Me.tsmRecargarDatos.Image = ImageResources.GetBitmap410()
        Me.tsmRecargarDatos.Name = "tsmRecargarDatos"
        Me.tsmRecargarDatos.Size = New System.Drawing.Size(392, 22)
        Me.tsmRecargarDatos.Text = "Recargar Datos"
        '
        'MenuItem09
        '
        Me.MenuItem09.Image = ImageResources.GetBitmap38()
        Me.MenuItem09.Name = "MenuItem09"
        Me.MenuItem09.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem09.Text = "MenuItem09"
        '
        'Separator02
        '
        Me.Separator02.Name = "Separator02"
        Me.Separator02.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem38
        '
        Me.MenuItem38.Image = ImageResources.GetBitmap38()
        Me.MenuItem38.Name = "MenuItem38"
        Me.MenuItem38.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem38.Text = "MenuItem38"
        '
        'MenuItem39
        '
        Me.MenuItem39.Image = ImageResources.BitmapResource040()
        Me.MenuItem39.Name = "MenuItem39"
        Me.MenuItem39.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem39.Text = "MenuItem39"
        '
        'Separator03
        '
        Me.Separator03.Name = "Separator03"
        Me.Separator03.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem40
        '
        Me.MenuItem40.Image = ImageResources.GetBitmap38()
        Me.MenuItem40.Name = "MenuItem40"
        Me.MenuItem40.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem40.Text = "MenuItem40"
        '
        'MenuItem41
        '
        Me.MenuItem41.Image = ImageResources.BitmapResource040()
        Me.MenuItem41.Name = "MenuItem41"
        Me.MenuItem41.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem41.Text = "MenuItem41"
        '
        'Separator13
        '
        Me.Separator13.Name = "Separator13"
        Me.Separator13.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem29
        '
        Me.MenuItem29.Image = ImageResources.GetBitmap1123()
        Me.MenuItem29.Name = "MenuItem29"
        Me.MenuItem29.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem29.Text = "MenuItem29"
        '
        'MenuItem30
        '
        Me.MenuItem30.Image = ImageResources.GetBitmap0142()
        Me.MenuItem30.Name = "MenuItem30"
        Me.MenuItem30.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem30.Text = "MenuItem30"
        '
        'Separator14
        '
        Me.Separator14.Name = "Separator14"
        Me.Separator14.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem34
        '
        Me.MenuItem34.Image = ImageResources.GetBitmap342()
        Me.MenuItem34.Name = "MenuItem34"
        Me.MenuItem34.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem34.Text = "MenuItem34"
        '
        'MenuItem42
        '
        Me.MenuItem42.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem43, Me.MenuItem44, Me.MenuItem45, Me.Separator16, Me.MenuItem46, Me.MenuItem10, Me.Separator04, Me.MenuItem01, Me.MenuItem02, Me.MenuItem47, Me.MenuItem07, Me.Separator01, Me.MenuItem48, Me.MenuItem04, Me.MenuItem06, Me.MenuItem08})
        Me.MenuItem42.Image = ImageResources.GetBitmap1164()
        Me.MenuItem42.Name = "MenuItem42"
        Me.MenuItem42.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem42.Text = "MenuItem42"
        '
        'MenuItem43
        '
        Me.MenuItem43.Name = "MenuItem43"
        Me.MenuItem43.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem43.Text = "MenuItem43"
        '
        'MenuItem44
        '
        Me.MenuItem44.Name = "MenuItem44"
        Me.MenuItem44.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem44.Text = "MenuItem44"
        '
        'MenuItem45
        '
        Me.MenuItem45.Name = "MenuItem45"
        Me.MenuItem45.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem45.Text = "MenuItem45"
        '
        'Separator16
        '
        Me.Separator16.Name = "Separator16"
        Me.Separator16.Size = New System.Drawing.Size(314, 6)
        '
        'MenuItem46
        '
        Me.MenuItem46.Image = ImageResources.GetBitmap116()
        Me.MenuItem46.Name = "MenuItem46"
        Me.MenuItem46.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem46.Text = "MenuItem46"
        '
        'MenuItem10
        '
        Me.MenuItem10.Image = ImageResources.GetBitmap38()
        Me.MenuItem10.Name = "MenuItem10"
        Me.MenuItem10.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem10.Text = "MenuItem10"
        '
        'Separator04
        '
        Me.Separator04.Name = "Separator04"
        Me.Separator04.Size = New System.Drawing.Size(314, 6)
        '
        'MenuItem01
        '
        Me.MenuItem01.Image = ImageResources.GetBitmap116()
        Me.MenuItem01.Name = "MenuItem01"
        Me.MenuItem01.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem01.Text = "MenuItem01"
        '
        'MenuItem02
        '
        Me.MenuItem02.Image = ImageResources.GetBitmap114()
        Me.MenuItem02.Name = "MenuItem02"
        Me.MenuItem02.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem02.Text = "MenuItem02"
        '
        'MenuItem47
        '
        Me.MenuItem47.Image = ImageResources.GetBitmap38()
        Me.MenuItem47.Name = "MenuItem47"
        Me.MenuItem47.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem47.Text = "MenuItem47"
        '
        'MenuItem07
        '
        Me.MenuItem07.Image = ImageResources.BitmapResource040()
        Me.MenuItem07.Name = "MenuItem07"
        Me.MenuItem07.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem07.Text = "MenuItem07"
        '
        'Separator01
        '
        Me.Separator01.Name = "Separator01"
        Me.Separator01.Size = New System.Drawing.Size(314, 6)
        '
        'MenuItem48
        '
        Me.MenuItem48.Image = ImageResources.GetBitmap116()
        Me.MenuItem48.Name = "MenuItem48"
        Me.MenuItem48.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem48.Text = "MenuItem48"
        '
        'MenuItem04
        '
        Me.MenuItem04.Image = ImageResources.GetBitmap114()
        Me.MenuItem04.Name = "MenuItem04"
        Me.MenuItem04.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem04.Text = "MenuItem04"
        '
        'MenuItem06
        '
        Me.MenuItem06.Image = ImageResources.GetBitmap38()
        Me.MenuItem06.Name = "MenuItem06"
        Me.MenuItem06.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem06.Text = "MenuItem06"
        '
        'MenuItem08
        '
        Me.MenuItem08.Image = ImageResources.BitmapResource040()
        Me.MenuItem08.Name = "MenuItem08"
        Me.MenuItem08.Size = New System.Drawing.Size(317, 22)
        Me.MenuItem08.Text = "MenuItem08"
        '
        'MenuItem12
        '
        Me.MenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem13, Me.Separator05, Me.MenuItem18, Me.MenuItem14, Me.MenuItem15, Me.Separator06, Me.MenuItem19, Me.MenuItem16, Me.MenuItem17, Me.Separator12, Me.MenuItem28})
        Me.MenuItem12.Image = ImageResources.BitmapResource008()
        Me.MenuItem12.Name = "MenuItem12"
        Me.MenuItem12.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem12.Text = "BarButtonItem31"
        '
        'MenuItem13
        '
        Me.MenuItem13.Image = ImageResources.BitmapResource008()
        Me.MenuItem13.Name = "MenuItem13"
        Me.MenuItem13.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem13.Text = "MenuItem09"
        '
        'Separator05
        '
        Me.Separator05.Name = "Separator05"
        Me.Separator05.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem18
        '
        Me.MenuItem18.Image = ImageResources.GetBitmap203()
        Me.MenuItem18.Name = "MenuItem18"
        Me.MenuItem18.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem18.Text = "MenuItem18"
        '
        'MenuItem14
        '
        Me.MenuItem14.Image = ImageResources.BitmapResource008()
        Me.MenuItem14.Name = "MenuItem14"
        Me.MenuItem14.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem14.Text = "MenuItem38"
        '
        'MenuItem15
        '
        Me.MenuItem15.Image = ImageResources.BitmapResource008()
        Me.MenuItem15.Name = "MenuItem15"
        Me.MenuItem15.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem15.Text = "MenuItem39"
        '
        'Separator06
        '
        Me.Separator06.Name = "Separator06"
        Me.Separator06.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem19
        '
        Me.MenuItem19.Image = ImageResources.GetBitmap203()
        Me.MenuItem19.Name = "MenuItem19"
        Me.MenuItem19.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem19.Text = "MenuItem19"
        '
        'MenuItem16
        '
        Me.MenuItem16.Image = ImageResources.BitmapResource008()
        Me.MenuItem16.Name = "MenuItem16"
        Me.MenuItem16.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem16.Text = "MenuItem40"
        '
        'MenuItem17
        '
        Me.MenuItem17.Image = ImageResources.BitmapResource008()
        Me.MenuItem17.Name = "MenuItem17"
        Me.MenuItem17.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem17.Text = "MenuItem41"
        '
        'Separator12
        '
        Me.Separator12.Name = "Separator12"
        Me.Separator12.Size = New System.Drawing.Size(234, 6)
        '
        'MenuItem28
        '
        Me.MenuItem28.Image = ImageResources.BitmapResource008()
        Me.MenuItem28.Name = "MenuItem28"
        Me.MenuItem28.Size = New System.Drawing.Size(237, 22)
        Me.MenuItem28.Text = "MenuItem45"
        '
        'Separator08
        '
        Me.Separator08.Name = "Separator08"
        Me.Separator08.Size = New System.Drawing.Size(389, 6)
        '
        'MenuItem31
        '
        Me.MenuItem31.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem32})
        Me.MenuItem31.Image = ImageResources.GetBitmap610()
        Me.MenuItem31.Name = "MenuItem31"
        Me.MenuItem31.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem31.Text = "MenuItem31"
        '
        'MenuItem32
        '
        Me.MenuItem32.Image = ImageResources.LoadBitmap120()
        Me.MenuItem32.Name = "MenuItem32"
        Me.MenuItem32.Size = New System.Drawing.Size(210, 22)
        Me.MenuItem32.Text = "MenuItem32"
        '
        'MenuItem33
        '
        Me.MenuItem33.Image = ImageResources.GetBitmap092()
        Me.MenuItem33.Name = "MenuItem33"
        Me.MenuItem33.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem33.Text = "MenuItem33"
        '
        'tsmAyuda
        '
        Me.tsmAyuda.Image = ImageResources.LoadBitmap058()
        Me.tsmAyuda.Name = "tsmAyuda"
        Me.tsmAyuda.Size = New System.Drawing.Size(392, 22)
        Me.tsmAyuda.Text = "Ayuda"
        '
        'MenuItem26
        '
        Me.MenuItem26.Image = ImageResources.LoadBitmap049()
        Me.MenuItem26.Name = "MenuItem26"
        Me.MenuItem26.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem26.Text = "MenuItem26"
        '
        'MenuItem27
        '
        Me.MenuItem27.Image = ImageResources.LoadBitmap028()
        Me.MenuItem27.Name = "MenuItem27"
        Me.MenuItem27.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem27.Text = "MenuItem27"
        '
        'Separator11
        '
        Me.Separator11.Name = "Separator11"
        Me.Separator11.Size = New System.Drawing.Size(389, 6)
        '
        'MenuItem11
        '
        Me.MenuItem11.Image = ImageResources.BitmapResource032()
        Me.MenuItem11.Name = "tsmSeleccionarFilas"
        Me.MenuItem11.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.MenuItem11.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem11.Text = "Seleccion"
        '
        'MenuItem20
        '
        Me.MenuItem20.Image = ImageResources.GetBitmap1174()
        Me.MenuItem20.Name = "MenuItem20"
        Me.MenuItem20.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem20.Text = "MenuItem20"
        '
        'Separator09
        '
        Me.Separator09.Name = "Separator09"
        Me.Separator09.Size = New System.Drawing.Size(389, 6)
        '
        'MenuItem21
        '
        Me.MenuItem21.Image = ImageResources.GetBitmap1155()
        Me.MenuItem21.Name = "MenuItem21"
        Me.MenuItem21.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem21.Text = "MenuItem21"
        '
        'Separator10
        '
        Me.Separator10.Name = "Separator10"
        Me.Separator10.Size = New System.Drawing.Size(389, 6)
        '
        'MenuItem24
        '
        Me.MenuItem24.Image = ImageResources.GetBitmap410()
        Me.MenuItem24.Name = "MenuItem24"
        Me.MenuItem24.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem24.Text = "MenuItem24"
        '
        'MenuItem22
        '
        Me.MenuItem22.Image = ImageResources.GetBitmap992()
        Me.MenuItem22.Name = "MenuItem22"
        Me.MenuItem22.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem22.Text = "MenuItem22"
        '
        'MenuItem23
        '
        Me.MenuItem23.Image = ImageResources.GetBitmap203()
        Me.MenuItem23.Name = "MenuItem23"
        Me.MenuItem23.Size = New System.Drawing.Size(392, 22)
        Me.MenuItem23.Text = "MenuItem23"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.GridControl = Me.GridControl
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView1.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'btnEstado
        '
        Me.btnEstado.Caption = "Estado"
        Me.btnEstado.Id = 7
        Me.btnEstado.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.btnEstado.Name = "btnEstado"
        Me.btnEstado.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer01
        '
        Me.SplitContainer01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer01.Grid = Me.GridControl
        Me.SplitContainer01.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer01.Name = "GridSplitContainer1"
        Me.SplitContainer01.Panel1.Controls.Add(Me.GridControl)
        Me.SplitContainer01.Size = New System.Drawing.Size(1007, 530)
        Me.SplitContainer01.TabIndex = 9
        '
        'DataGridForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1007, 609)
        Me.Controls.Add(Me.SplitContainer01)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("abh.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DataGridForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDPedidosProveedor"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditItem01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSelecion.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer01.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer01.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer01.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer01.ResumeLayout(False)
        ' The bar items the code uses that the designer does not create, on the main menu bar.
        Me.SelectionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.CheckItem01 = New DevExpress.XtraBars.BarCheckItem()
        Me.GridGorunum_GelirGider = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GroupPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MultiSelectCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoWidthCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportFormatItem = New DevExpress.XtraBars.BarEditItem()
        Me.Item18 = New DevExpress.XtraBars.BarButtonItem()
        Me.Item52 = New DevExpress.XtraBars.BarButtonItem()
        Me.Item78 = New DevExpress.XtraBars.BarButtonItem()
        Me.Item45 = New DevExpress.XtraBars.BarButtonItem()
        Me.SetSeparator03 = New DevExpress.XtraBars.BarButtonItem()
        Me.Item77 = New DevExpress.XtraBars.BarButtonItem()
        Me.Item51 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SelectionCheckItem, Me.CheckItem01, Me.GridGorunum_GelirGider, Me.FindPanelCheckItem, Me.GroupPanelCheckItem, Me.AutoFilterCheckItem, Me.MultiSelectCheckItem, Me.AutoWidthCheckItem, Me.FooterCheckItem, Me.ExportFormatItem, Me.Item18, Me.Item52, Me.Item78, Me.Item45, Me.SetSeparator03, Me.Item77, Me.Item51})
        Me.MainMenu.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.SelectionCheckItem, Me.CheckItem01, Me.GridGorunum_GelirGider, Me.FindPanelCheckItem, Me.GroupPanelCheckItem, Me.AutoFilterCheckItem, Me.MultiSelectCheckItem, Me.AutoWidthCheckItem, Me.FooterCheckItem, Me.ExportFormatItem, Me.Item18, Me.Item52, Me.Item78, Me.Item45, Me.SetSeparator03, Me.Item77, Me.Item51})
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
