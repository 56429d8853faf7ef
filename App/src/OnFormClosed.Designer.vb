<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OnFormClosed
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnFormClosed))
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
        Me.CxcBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelBarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.ToolbarSimulateDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDocumento = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.CxcGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FindPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridColumnSubTotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimuladoSelectorAnticipoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GridColumnUnboundTotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CxcGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.CxcBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CxcGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.CxcGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CxcBarManager
        '
        Me.CxcBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.BarDocumento})
        Me.CxcBarManager.DockControls.Add(Me.BarDockControl1)
        Me.CxcBarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.CxcBarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.CxcBarManager.DockControls.Add(Me.BarDockControlRight)
        Me.CxcBarManager.Form = Me
        Me.CxcBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem4, Me.BarButtonItem6, Me.FindPanelBarCheckItem1, Me.BarButtonItem5, Me.BarButtonItem1, Me.BarCheckItem1, Me.BarStaticItem4, Me.BarButtonItem3, Me.ToolbarSimulateDelete, Me.BarButtonItem2, Me.BarButtonItem7, Me.BarButtonItem8})
        Me.CxcBarManager.MainMenu = Me.Bar2
        Me.CxcBarManager.MaxItemId = 18
        Me.CxcBarManager.StatusBar = Me.BarDocumento
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelBarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarSimulateDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem4)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Filas Agrupadas"
        Me.BarButtonItem1.Glyph = ImageResources.GetBitmap083()
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelBarCheckItem1
        '
        Me.FindPanelBarCheckItem1.AllowRightClickInMenu = False
        Me.FindPanelBarCheckItem1.Caption = "Buscar"
        Me.FindPanelBarCheckItem1.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelBarCheckItem1.Id = 5
        Me.FindPanelBarCheckItem1.Name = "FindPanelBarCheckItem1"
        Me.FindPanelBarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Fila de Auto Filtros"
        Me.BarCheckItem1.Glyph = ImageResources.BitmapResource068()
        Me.BarCheckItem1.Id = 8
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolbarSimulateDelete
        '
        Me.ToolbarSimulateDelete.Caption = "Eliminar"
        Me.ToolbarSimulateDelete.Glyph = ImageResources.LoadBitmap049()
        Me.ToolbarSimulateDelete.Id = 12
        Me.ToolbarSimulateDelete.Name = "ToolbarSimulateDelete"
        Me.ToolbarSimulateDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem4.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem4.Id = 9
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Listado de cuentas por cobrar."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Fila Seleccionada 0"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarStaticItem4.SuperTip = SuperToolTip1
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarDocumento
        '
        Me.BarDocumento.BarName = "Status bar"
        Me.BarDocumento.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarDocumento.DockCol = 0
        Me.BarDocumento.DockRow = 0
        Me.BarDocumento.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarDocumento.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8)})
        Me.BarDocumento.OptionsBar.AllowQuickCustomization = False
        Me.BarDocumento.OptionsBar.DrawDragBorder = False
        Me.BarDocumento.OptionsBar.UseWholeRow = True
        Me.BarDocumento.Text = "Status bar"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Cancelar"
        Me.BarButtonItem2.Glyph = ImageResources.GetBitmap303()
        Me.BarButtonItem2.Id = 14
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Cancelar Edición"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Todos los cambios que se hayan realizado despues de grabar se perderan."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarButtonItem2.SuperTip = SuperToolTip2
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = TranslationModule.Translate("Actualizar")
        Me.BarButtonItem3.Glyph = ImageResources.LoadBitmap094()
        Me.BarButtonItem3.Id = 11
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Actualizar Datos"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Graba todos los cambios que se hayan hecho despues del ultimo 'salvar' o 'graba" &
    "r' datos. También activa el Botón Salvar Registro."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BarButtonItem3.SuperTip = SuperToolTip3
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Actualizar"
        Me.BarButtonItem6.Glyph = ImageResources.BitmapResource008()
        Me.BarButtonItem6.Id = 4
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Actualizar Datos"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Graba todos los cambios que se hayan hecho despues del ultimo 'salvar' o 'graba" &
    "r' datos. También activa el Botón Salvar Registro."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BarButtonItem6.SuperTip = SuperToolTip4
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Fila Seleccionada 0"
        Me.BarButtonItem7.Glyph = ImageResources.GetBitmap1164()
        Me.BarButtonItem7.Id = 15
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(525, 24)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 493)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(525, 27)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 469)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(525, 24)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 469)
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Buscar en Todas las Columnas"
        Me.BarButtonItem4.Id = 1
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Eliminar"
        Me.BarButtonItem5.Glyph = ImageResources.LoadBitmap049()
        Me.BarButtonItem5.Id = 6
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Cancelar Edición"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Fila Seleccionada 0"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.BarStaticItem1.SuperTip = SuperToolTip5
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Cancelar Edición"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Fila Seleccionada 0"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.BarStaticItem2.SuperTip = SuperToolTip6
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem3.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem3.Id = 9
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Cancelar Edición"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Fila Seleccionada 0"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.BarStaticItem3.SuperTip = SuperToolTip7
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CxcGridControl
        '
        Me.CxcGridControl.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CxcGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CxcGridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.CxcGridControl.Location = New System.Drawing.Point(0, 24)
        Me.CxcGridControl.MainView = Me.CxcGridView1
        Me.CxcGridControl.Name = "CxcGridControl"
        Me.CxcGridControl.Size = New System.Drawing.Size(525, 469)
        Me.CxcGridControl.TabIndex = 4
        Me.CxcGridControl.UseEmbeddedNavigator = True
        Me.CxcGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CxcGridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindPanelToolStripMenuItem, Me.GridColumnSubTotalToolStripMenuItem, Me.SimuladoSelectorAnticipoToolStripMenuItem, Me.ToolStripSeparator1, Me.GridColumnUnboundTotalToolStripMenuItem, Me.CutToolStripMenuItem, Me.ToolStripSeparator2, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(171, 170)
        '
        'FindPanelToolStripMenuItem
        '
        Me.FindPanelToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.FindPanelToolStripMenuItem.Name = "FindPanelToolStripMenuItem"
        Me.FindPanelToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.FindPanelToolStripMenuItem.Text = "Cancelar"
        '
        'GridColumnSubTotalToolStripMenuItem
        '
        Me.GridColumnSubTotalToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.GridColumnSubTotalToolStripMenuItem.Name = "GridColumnSubTotalToolStripMenuItem"
        Me.GridColumnSubTotalToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.GridColumnSubTotalToolStripMenuItem.Text = "Actualizar"
        '
        'SimuladoSelectorAnticipoToolStripMenuItem
        '
        Me.SimuladoSelectorAnticipoToolStripMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SimuladoSelectorAnticipoToolStripMenuItem.Name = "SimuladoSelectorAnticipoToolStripMenuItem"
        Me.SimuladoSelectorAnticipoToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.SimuladoSelectorAnticipoToolStripMenuItem.Text = TranslationModule.Translate("Actualizar")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'GridColumnUnboundTotalToolStripMenuItem
        '
        Me.GridColumnUnboundTotalToolStripMenuItem.Image = ImageResources.GetBitmap085()
        Me.GridColumnUnboundTotalToolStripMenuItem.Name = "GridColumnUnboundTotalToolStripMenuItem"
        Me.GridColumnUnboundTotalToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.GridColumnUnboundTotalToolStripMenuItem.Text = "Seleccionar Todos"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = ImageResources.GetBitmap091()
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CutToolStripMenuItem.Text = "Limpiar Selección"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(167, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = ImageResources.GetBitmap1164()
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CopyToolStripMenuItem.Text = "Fila Seleccionada 0"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = ImageResources.GetBitmap1214()
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PasteToolStripMenuItem.Text = "Agregar Línea"
        '
        'CxcGridView1
        '
        Me.CxcGridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CxcGridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.CxcGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.CxcGridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CxcGridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CxcGridView1.ColumnPanelRowHeight = 45
        Me.CxcGridView1.GridControl = Me.CxcGridControl
        Me.CxcGridView1.Name = "CxcGridView1"
        Me.CxcGridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.CxcGridView1.OptionsSelection.MultiSelect = True
        Me.CxcGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.CxcGridView1.OptionsView.EnableAppearanceOddRow = True
        Me.CxcGridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.CxcGridView1.OptionsView.RowAutoHeight = True
        Me.CxcGridView1.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Agregar Línea"
        Me.BarButtonItem8.Glyph = ImageResources.GetBitmap1214()
        Me.BarButtonItem8.Id = 17
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OnFormClosed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.CxcGridControl)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "OnFormClosed"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cuentas por Cobrar"
        CType(Me.CxcBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CxcGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.CxcGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CxcBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDocumento As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelBarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CxcGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents CxcGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarSimulateDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SimuladoSelectorAnticipoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridColumnSubTotalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridColumnUnboundTotalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
End Class
