<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class RecordGridForm55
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm55))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mMenuToolBar = New DevExpress.XtraBars.Bar()
        Me.bRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.bAllowFind = New DevExpress.XtraBars.BarCheckItem()
        Me.mShowAutoFilterRow = New DevExpress.XtraBars.BarCheckItem()
        Me.bPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.bIDDIS = New DevExpress.XtraBars.BarStaticItem()
        Me.bUnderlineAndBonus = New DevExpress.XtraBars.Bar()
        Me.bAddRow = New DevExpress.XtraBars.BarButtonItem()
        Me.bSave = New DevExpress.XtraBars.BarButtonItem()
        Me.bDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.bRelatedForms = New DevExpress.XtraBars.BarSubItem()
        Me.bDial = New DevExpress.XtraBars.BarButtonItem()
        Me.bOpenRecordGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.bOpenRelatedGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.bOpenRecordEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.bNewCond = New DevExpress.XtraBars.BarButtonItem()
        Me.bEditCond = New DevExpress.XtraBars.BarButtonItem()
        Me.bTopDock = New DevExpress.XtraBars.BarDockControl()
        Me.bBottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.bLeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.bRightDock = New DevExpress.XtraBars.BarDockControl()
        Me.bAllowEdit = New DevExpress.XtraBars.BarCheckItem()
        Me.bPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.bPubRate = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.bOperationalDateHeaderValue = New DevExpress.XtraBars.BarStaticItem()
        Me.mGC = New DevExpress.XtraGrid.GridControl()
        Me.rcmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.rcmiAddRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.rcmiSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiClearSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.rcmiDial = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiOpenRecordGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiOpenRelatedGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiOpenRecordEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.rcmiNewCond = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcmiEditCond = New System.Windows.Forms.ToolStripMenuItem()
        Me.mSVD = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mGC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rcmMain.SuspendLayout()
        CType(Me.mSVD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mMenuToolBar, Me.bUnderlineAndBonus})
        Me.barManager.DockControls.Add(Me.bTopDock)
        Me.barManager.DockControls.Add(Me.bBottomDock)
        Me.barManager.DockControls.Add(Me.bLeftDock)
        Me.barManager.DockControls.Add(Me.bRightDock)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bAllowEdit, Me.bDelete, Me.bAllowFind, Me.bPrint, Me.bRefresh, Me.mShowAutoFilterRow, Me.bIDDIS, Me.bSave, Me.bPrintPreview, Me.bAddRow, Me.bOpenRecordGrid, Me.bOpenRelatedGrid, Me.bOpenRecordEdit, Me.bRelatedForms, Me.bNewCond, Me.bEditCond, Me.bDial})
        Me.barManager.MainMenu = Me.mMenuToolBar
        Me.barManager.MaxItemId = 26
        Me.barManager.StatusBar = Me.bUnderlineAndBonus
        '
        'mMenuToolBar
        '
        Me.mMenuToolBar.BarName = "Menú"
        Me.mMenuToolBar.DockCol = 0
        Me.mMenuToolBar.DockRow = 0
        Me.mMenuToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mMenuToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.bAllowFind), New DevExpress.XtraBars.LinkPersistInfo(Me.mShowAutoFilterRow), New DevExpress.XtraBars.LinkPersistInfo(Me.bPrintPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.bIDDIS)})
        Me.mMenuToolBar.OptionsBar.AllowQuickCustomization = False
        Me.mMenuToolBar.OptionsBar.DrawDragBorder = False
        Me.mMenuToolBar.OptionsBar.MultiLine = True
        Me.mMenuToolBar.OptionsBar.UseWholeRow = True
        Me.mMenuToolBar.Text = "Menú"
        '
        'bRefresh
        '
        Me.bRefresh.Caption = "Actualizar datos"
        Me.bRefresh.Id = 7
        Me.bRefresh.ImageOptions.Image = ImageResources.GetBitmap083
        Me.bRefresh.Name = "bRefresh"
        Me.bRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bAllowFind
        '
        Me.bAllowFind.AllowRightClickInMenu = False
        Me.bAllowFind.Caption = "Permitir buscar"
        Me.bAllowFind.Id = 5
        Me.bAllowFind.ImageOptions.Image = ImageResources.BitmapResource058
        Me.bAllowFind.Name = "bAllowFind"
        Me.bAllowFind.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'mShowAutoFilterRow
        '
        Me.mShowAutoFilterRow.Caption = "Mostrar fila de autofiltros"
        Me.mShowAutoFilterRow.Id = 8
        Me.mShowAutoFilterRow.ImageOptions.Image = ImageResources.BitmapResource068
        Me.mShowAutoFilterRow.Name = "mShowAutoFilterRow"
        Me.mShowAutoFilterRow.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bPrintPreview
        '
        Me.bPrintPreview.Caption = "Vista previa"
        Me.bPrintPreview.Id = 12
        Me.bPrintPreview.ImageOptions.Image = ImageResources.LoadBitmap049
        Me.bPrintPreview.Name = "bPrintPreview"
        Me.bPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bIDDIS
        '
        Me.bIDDIS.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bIDDIS.Id = 9
        Me.bIDDIS.ImageOptions.Image = ImageResources.GetBitmap49
        Me.bIDDIS.Name = "bIDDIS"
        Me.bIDDIS.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Información"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Ayuda"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bIDDIS.SuperTip = SuperToolTip1
        '
        'bUnderlineAndBonus
        '
        Me.bUnderlineAndBonus.BarName = "Barra de estado (personalizada)"
        Me.bUnderlineAndBonus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.bUnderlineAndBonus.DockCol = 0
        Me.bUnderlineAndBonus.DockRow = 0
        Me.bUnderlineAndBonus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.bUnderlineAndBonus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bAddRow), New DevExpress.XtraBars.LinkPersistInfo(Me.bSave), New DevExpress.XtraBars.LinkPersistInfo(Me.bDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.bRelatedForms, True)})
        Me.bUnderlineAndBonus.OptionsBar.AllowQuickCustomization = False
        Me.bUnderlineAndBonus.OptionsBar.DrawDragBorder = False
        Me.bUnderlineAndBonus.OptionsBar.UseWholeRow = True
        Me.bUnderlineAndBonus.Text = "Barra de estado (personalizada)"
        '
        'bAddRow
        '
        Me.bAddRow.Caption = "Agregar fila"
        Me.bAddRow.Id = 14
        Me.bAddRow.ImageOptions.Image = ImageResources.GetBitmap303
        Me.bAddRow.Name = "bAddRow"
        Me.bAddRow.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Agregar fila"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Agrega una nueva fila a la tabla (F5)."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.bAddRow.SuperTip = SuperToolTip2
        '
        'bSave
        '
        Me.bSave.Caption = "Guardar"
        Me.bSave.Id = 11
        Me.bSave.ImageOptions.Image = ImageResources.LoadBitmap094
        Me.bSave.Name = "bSave"
        Me.bSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Guardar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Guarda los cambios realizados (F6)."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.bSave.SuperTip = SuperToolTip3
        '
        'bDelete
        '
        Me.bDelete.Caption = "Eliminar"
        Me.bDelete.Id = 4
        Me.bDelete.ImageOptions.Image = ImageResources.BitmapResource008
        Me.bDelete.Name = "bDelete"
        Me.bDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Eliminar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Elimina las filas seleccionadas (F7)."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.bDelete.SuperTip = SuperToolTip4
        '
        'bRelatedForms
        '
        Me.bRelatedForms.Caption = "Formularios asociados"
        Me.bRelatedForms.Id = 22
        Me.bRelatedForms.ImageOptions.Image = ImageResources.GetBitmap410
        Me.bRelatedForms.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bDial), New DevExpress.XtraBars.LinkPersistInfo(Me.bOpenRecordGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.bOpenRelatedGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.bOpenRecordEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.bNewCond), New DevExpress.XtraBars.LinkPersistInfo(Me.bEditCond)})
        Me.bRelatedForms.Name = "bRelatedForms"
        Me.bRelatedForms.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bDial
        '
        Me.bDial.Caption = "Llamar"
        Me.bDial.Id = 25
        Me.bDial.ImageOptions.Image = ImageResources.LoadBitmap006
        Me.bDial.Name = "bDial"
        Me.bDial.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bOpenRecordGrid
        '
        Me.bOpenRecordGrid.Caption = "Ver addendas proveedor"
        Me.bOpenRecordGrid.Id = 18
        Me.bOpenRecordGrid.ImageOptions.Image = ImageResources.BitmapResource124
        Me.bOpenRecordGrid.Name = "bOpenRecordGrid"
        Me.bOpenRecordGrid.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bOpenRelatedGrid
        '
        Me.bOpenRelatedGrid.Caption = "Ver addendas cliente"
        Me.bOpenRelatedGrid.Id = 19
        Me.bOpenRelatedGrid.ImageOptions.Image = ImageResources.LoadBitmap010
        Me.bOpenRelatedGrid.Name = "bOpenRelatedGrid"
        Me.bOpenRelatedGrid.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bOpenRecordEdit
        '
        Me.bOpenRecordEdit.Caption = "Ver documento"
        Me.bOpenRecordEdit.Id = 20
        Me.bOpenRecordEdit.ImageOptions.Image = ImageResources.GetBitmap101
        Me.bOpenRecordEdit.Name = "bOpenRecordEdit"
        Me.bOpenRecordEdit.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bNewCond
        '
        Me.bNewCond.Caption = "Nuevo"
        Me.bNewCond.Id = 23
        Me.bNewCond.ImageOptions.Image = ImageResources.GetBitmap303
        Me.bNewCond.Name = "bNewCond"
        Me.bNewCond.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bEditCond
        '
        Me.bEditCond.Caption = "Editar"
        Me.bEditCond.Id = 24
        Me.bEditCond.ImageOptions.Image = ImageResources.BitmapResource024
        Me.bEditCond.Name = "bEditCond"
        Me.bEditCond.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bTopDock
        '
        Me.bTopDock.CausesValidation = False
        Me.bTopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.bTopDock.Location = New System.Drawing.Point(0, 0)
        Me.bTopDock.Manager = Me.barManager
        Me.bTopDock.Size = New System.Drawing.Size(667, 24)
        '
        'bBottomDock
        '
        Me.bBottomDock.CausesValidation = False
        Me.bBottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bBottomDock.Location = New System.Drawing.Point(0, 492)
        Me.bBottomDock.Manager = Me.barManager
        Me.bBottomDock.Size = New System.Drawing.Size(667, 28)
        '
        'bLeftDock
        '
        Me.bLeftDock.CausesValidation = False
        Me.bLeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.bLeftDock.Location = New System.Drawing.Point(0, 24)
        Me.bLeftDock.Manager = Me.barManager
        Me.bLeftDock.Size = New System.Drawing.Size(0, 468)
        '
        'bRightDock
        '
        Me.bRightDock.CausesValidation = False
        Me.bRightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.bRightDock.Location = New System.Drawing.Point(667, 24)
        Me.bRightDock.Manager = Me.barManager
        Me.bRightDock.Size = New System.Drawing.Size(0, 468)
        '
        'bAllowEdit
        '
        Me.bAllowEdit.Caption = "Permitir modificar"
        Me.bAllowEdit.Id = 1
        Me.bAllowEdit.Name = "bAllowEdit"
        '
        'bPrint
        '
        Me.bPrint.Caption = "Vista previa"
        Me.bPrint.Id = 6
        Me.bPrint.ImageOptions.Image = ImageResources.LoadBitmap049
        Me.bPrint.Name = "bPrint"
        Me.bPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bPubRate
        '
        Me.bPubRate.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bPubRate.Id = 9
        Me.bPubRate.ImageOptions.Image = ImageResources.GetBitmap49
        Me.bPubRate.Name = "bPubRate"
        Me.bPubRate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Información"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Ayuda"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.bPubRate.SuperTip = SuperToolTip5
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Información"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Ayuda"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.BarStaticItem2.SuperTip = SuperToolTip6
        '
        'bOperationalDateHeaderValue
        '
        Me.bOperationalDateHeaderValue.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bOperationalDateHeaderValue.Id = 9
        Me.bOperationalDateHeaderValue.ImageOptions.Image = ImageResources.GetBitmap49
        Me.bOperationalDateHeaderValue.Name = "bOperationalDateHeaderValue"
        Me.bOperationalDateHeaderValue.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Información"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Ayuda"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.bOperationalDateHeaderValue.SuperTip = SuperToolTip7
        '
        'mGC
        '
        Me.mGC.ContextMenuStrip = Me.rcmMain
        Me.mGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mGC.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.mGC.Location = New System.Drawing.Point(0, 24)
        Me.mGC.MainView = Me.mSVD
        Me.mGC.Name = "mGC"
        Me.mGC.Size = New System.Drawing.Size(667, 468)
        Me.mGC.TabIndex = 4
        Me.mGC.UseEmbeddedNavigator = True
        Me.mGC.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.mSVD})
        '
        'rcmMain
        '
        Me.rcmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rcmiAddRow, Me.rcmiDelete, Me.rcmiSave, Me.rcmiSeparator3, Me.rcmiSelectAll, Me.rcmiClearSelection, Me.rcmiSeparator4, Me.rcmiDial, Me.rcmiOpenRecordGrid, Me.rcmiOpenRelatedGrid, Me.rcmiOpenRecordEdit, Me.ToolStripSeparator1, Me.rcmiNewCond, Me.rcmiEditCond})
        Me.rcmMain.Name = "rcmMain"
        Me.rcmMain.Size = New System.Drawing.Size(196, 264)
        '
        'rcmiAddRow
        '
        Me.rcmiAddRow.Image = ImageResources.GetBitmap303
        Me.rcmiAddRow.Name = "rcmiAddRow"
        Me.rcmiAddRow.Size = New System.Drawing.Size(195, 22)
        Me.rcmiAddRow.Text = "Agregar fila"
        '
        'rcmiDelete
        '
        Me.rcmiDelete.Image = ImageResources.BitmapResource008
        Me.rcmiDelete.Name = "rcmiDelete"
        Me.rcmiDelete.Size = New System.Drawing.Size(195, 22)
        Me.rcmiDelete.Text = "Eliminar"
        '
        'rcmiSave
        '
        Me.rcmiSave.Image = ImageResources.LoadBitmap094
        Me.rcmiSave.Name = "rcmiSave"
        Me.rcmiSave.Size = New System.Drawing.Size(195, 22)
        Me.rcmiSave.Text = "Guardar"
        '
        'rcmiSeparator3
        '
        Me.rcmiSeparator3.Name = "rcmiSeparator3"
        Me.rcmiSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'rcmiSelectAll
        '
        Me.rcmiSelectAll.Image = ImageResources.GetBitmap085
        Me.rcmiSelectAll.Name = "rcmiSelectAll"
        Me.rcmiSelectAll.Size = New System.Drawing.Size(195, 22)
        Me.rcmiSelectAll.Text = "Seleccionar todo"
        '
        'rcmiClearSelection
        '
        Me.rcmiClearSelection.Image = ImageResources.GetBitmap091
        Me.rcmiClearSelection.Name = "rcmiClearSelection"
        Me.rcmiClearSelection.Size = New System.Drawing.Size(195, 22)
        Me.rcmiClearSelection.Text = "Limpiar selección"
        '
        'rcmiSeparator4
        '
        Me.rcmiSeparator4.Name = "rcmiSeparator4"
        Me.rcmiSeparator4.Size = New System.Drawing.Size(192, 6)
        '
        'rcmiDial
        '
        Me.rcmiDial.Image = ImageResources.LoadBitmap006
        Me.rcmiDial.Name = "rcmiDial"
        Me.rcmiDial.Size = New System.Drawing.Size(195, 22)
        Me.rcmiDial.Text = "Llamar"
        '
        'rcmiOpenRecordGrid
        '
        Me.rcmiOpenRecordGrid.Image = ImageResources.BitmapResource124
        Me.rcmiOpenRecordGrid.Name = "rcmiOpenRecordGrid"
        Me.rcmiOpenRecordGrid.Size = New System.Drawing.Size(195, 22)
        Me.rcmiOpenRecordGrid.Text = "Ver addendas proveedor"
        '
        'rcmiOpenRelatedGrid
        '
        Me.rcmiOpenRelatedGrid.Image = ImageResources.LoadBitmap010
        Me.rcmiOpenRelatedGrid.Name = "rcmiOpenRelatedGrid"
        Me.rcmiOpenRelatedGrid.Size = New System.Drawing.Size(195, 22)
        Me.rcmiOpenRelatedGrid.Text = "Ver addendas cliente"
        '
        'rcmiOpenRecordEdit
        '
        Me.rcmiOpenRecordEdit.Image = ImageResources.GetBitmap101
        Me.rcmiOpenRecordEdit.Name = "rcmiOpenRecordEdit"
        Me.rcmiOpenRecordEdit.Size = New System.Drawing.Size(195, 22)
        Me.rcmiOpenRecordEdit.Text = "Ver documento"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(192, 6)
        '
        'rcmiNewCond
        '
        Me.rcmiNewCond.Image = ImageResources.GetBitmap303
        Me.rcmiNewCond.Name = "rcmiNewCond"
        Me.rcmiNewCond.Size = New System.Drawing.Size(195, 22)
        Me.rcmiNewCond.Text = "Nuevo"
        '
        'rcmiEditCond
        '
        Me.rcmiEditCond.Image = ImageResources.BitmapResource024
        Me.rcmiEditCond.Name = "rcmiEditCond"
        Me.rcmiEditCond.Size = New System.Drawing.Size(195, 22)
        Me.rcmiEditCond.Text = "Editar"
        '
        'mSVD
        '
        Me.mSVD.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mSVD.Appearance.HeaderPanel.Options.UseFont = True
        Me.mSVD.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.mSVD.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.mSVD.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mSVD.ColumnPanelRowHeight = 45
        Me.mSVD.GridControl = Me.mGC
        Me.mSVD.Name = "mSVD"
        Me.mSVD.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.mSVD.OptionsSelection.MultiSelect = True
        Me.mSVD.OptionsView.EnableAppearanceEvenRow = True
        Me.mSVD.OptionsView.EnableAppearanceOddRow = True
        Me.mSVD.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.mSVD.OptionsView.RowAutoHeight = True
        Me.mSVD.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm55
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 520)
        Me.Controls.Add(Me.mGC)
        Me.Controls.Add(Me.bLeftDock)
        Me.Controls.Add(Me.bRightDock)
        Me.Controls.Add(Me.bBottomDock)
        Me.Controls.Add(Me.bTopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "RecordGridForm55"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cotizaciones desde compra"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mGC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rcmMain.ResumeLayout(False)
        CType(Me.mSVD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mMenuToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents bUnderlineAndBonus As DevExpress.XtraBars.Bar
    Friend WithEvents bTopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bLeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bRightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bAllowEdit As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bAllowFind As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mShowAutoFilterRow As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bPubRate As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bIDDIS As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bOperationalDateHeaderValue As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents mGC As DevExpress.XtraGrid.GridControl
    Friend WithEvents mSVD As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rcmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents rcmiSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rcmiDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rcmiAddRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rcmiSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rcmiClearSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rcmiSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bAddRow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rcmiSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rcmiOpenRecordGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOpenRecordGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bOpenRelatedGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rcmiOpenRelatedGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOpenRecordEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rcmiOpenRecordEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rcmiNewCond As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rcmiEditCond As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bRelatedForms As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bNewCond As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bEditCond As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rcmiDial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bDial As DevExpress.XtraBars.BarButtonItem
End Class
