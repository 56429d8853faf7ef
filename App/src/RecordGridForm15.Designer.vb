<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm15
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reeemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm15))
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
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bar1 = New DevExpress.XtraBars.Bar()
        Me.barLargeButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.barCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.barCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.barLargeButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.ToolBarSeparatorItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barLargeButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ToolBar = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItemZoom = New DevExpress.XtraBars.BarStaticItem()
        Me.barDatoTipoProducto = New DevExpress.XtraBars.BarStaticItem()
        Me.barEliminados = New DevExpress.XtraBars.BarStaticItem()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.contextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.copiarToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Añadir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Actualizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PegarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contextMenuStrip1.SuspendLayout()
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar1, Me.bar2})
        Me.barManager.DockControls.Add(Me.BarDockControl1)
        Me.barManager.DockControls.Add(Me.BarDockControl3)
        Me.barManager.DockControls.Add(Me.barDockControlLeft)
        Me.barManager.DockControls.Add(Me.barDockControlRight)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolBar, Me.barCheckItem3, Me.StatusBar, Me.barLargeButtonItem4, Me.barCheckItem2, Me.barStaticItem1, Me.barLargeButtonItem1, Me.barLargeButtonItem8, Me.ToolBarSeparatorItem1})
        Me.barManager.MainMenu = Me.bar1
        Me.barManager.MaxItemId = 18
        Me.barManager.StatusBar = Me.bar2
        '
        'bar1
        '
        Me.bar1.BarName = "Main"
        Me.bar1.DockCol = 0
        Me.bar1.DockRow = 0
        Me.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barLargeButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheckItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.barLargeButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.barStaticItem1)})
        Me.bar1.OptionsBar.AllowQuickCustomization = False
        Me.bar1.OptionsBar.DrawDragBorder = False
        Me.bar1.OptionsBar.MultiLine = True
        Me.bar1.OptionsBar.UseWholeRow = True
        Me.bar1.Text = "Main"
        '
        'barLargeButtonItem4
        '
        Me.barLargeButtonItem4.Caption = "Actualizar Picture"
        Me.barLargeButtonItem4.Glyph = ImageResources.GetBitmap083()
        Me.barLargeButtonItem4.Id = 7
        Me.barLargeButtonItem4.Name = "barLargeButtonItem4"
        Me.barLargeButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barCheckItem3
        '
        Me.barCheckItem3.AllowRightClickInMenu = False
        Me.barCheckItem3.Caption = "Buscar"
        Me.barCheckItem3.Glyph = ImageResources.BitmapResource058()
        Me.barCheckItem3.Id = 5
        Me.barCheckItem3.Name = "barCheckItem3"
        Me.barCheckItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barCheckItem2
        '
        Me.barCheckItem2.Caption = "Filtros"
        Me.barCheckItem2.Glyph = ImageResources.BitmapResource068()
        Me.barCheckItem2.Id = 8
        Me.barCheckItem2.Name = "barCheckItem2"
        Me.barCheckItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barLargeButtonItem8
        '
        Me.barLargeButtonItem8.Caption = "Texto Wrap"
        Me.barLargeButtonItem8.Glyph = ImageResources.LoadBitmap049()
        Me.barLargeButtonItem8.Id = 12
        Me.barLargeButtonItem8.Name = "barLargeButtonItem8"
        Me.barLargeButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem1
        '
        Me.barStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem1.Glyph = ImageResources.GetBitmap49()
        Me.barStaticItem1.Id = 9
        Me.barStaticItem1.Name = "barStaticItem1"
        Me.barStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Tipo Seleccionado :"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Selecciona el tipo donde se mostrarán los datos"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.barStaticItem1.SuperTip = SuperToolTip1
        Me.barStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bar2
        '
        Me.bar2.BarName = "Status Bar"
        Me.bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.bar2.DockCol = 0
        Me.bar2.DockRow = 0
        Me.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolBarSeparatorItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.barLargeButtonItem1)})
        Me.bar2.OptionsBar.AllowQuickCustomization = False
        Me.bar2.OptionsBar.DrawDragBorder = False
        Me.bar2.OptionsBar.UseWholeRow = True
        Me.bar2.Text = "Status Bar"
        '
        'ToolBarSeparatorItem1
        '
        Me.ToolBarSeparatorItem1.Caption = "Guardar"
        Me.ToolBarSeparatorItem1.Glyph = ImageResources.GetBitmap303()
        Me.ToolBarSeparatorItem1.Id = 14
        Me.ToolBarSeparatorItem1.Name = "ToolBarSeparatorItem1"
        Me.ToolBarSeparatorItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Guardar Datos"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Guarda los datos rápidamente"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ToolBarSeparatorItem1.SuperTip = SuperToolTip2
        Me.ToolBarSeparatorItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barLargeButtonItem1
        '
        Me.barLargeButtonItem1.Caption = "Imprimir Previa"
        Me.barLargeButtonItem1.Glyph = ImageResources.LoadBitmap094()
        Me.barLargeButtonItem1.Id = 11
        Me.barLargeButtonItem1.Name = "barLargeButtonItem1"
        Me.barLargeButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.barLargeButtonItem1.SuperTip = SuperToolTip3
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(525, 24)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 493)
        Me.BarDockControl3.Size = New System.Drawing.Size(525, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 469)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(525, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 469)
        '
        'ToolBar
        '
        Me.ToolBar.Caption = "Guardar"
        Me.ToolBar.Id = 1
        Me.ToolBar.Name = "ToolBar"
        '
        'StatusBar
        '
        Me.StatusBar.Caption = "Texto Wrap"
        Me.StatusBar.Glyph = ImageResources.LoadBitmap049()
        Me.StatusBar.Id = 6
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItemZoom
        '
        Me.barStaticItemZoom.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItemZoom.Glyph = ImageResources.GetBitmap49()
        Me.barStaticItemZoom.Id = 9
        Me.barStaticItemZoom.Name = "barStaticItemZoom"
        Me.barStaticItemZoom.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Expandir Grid"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Cambia la visualización del grid llevandolo a sus valores maximos de visualizació" &
    "n en la pantalla"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.barStaticItemZoom.SuperTip = SuperToolTip4
        Me.barStaticItemZoom.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDatoTipoProducto
        '
        Me.barDatoTipoProducto.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barDatoTipoProducto.Glyph = ImageResources.GetBitmap49()
        Me.barDatoTipoProducto.Id = 9
        Me.barDatoTipoProducto.Name = "barDatoTipoProducto"
        Me.barDatoTipoProducto.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = "Expandir Grid"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Cambia la visualización del grid llevandolo a sus valores maximos de visualizació" &
    "n en la pantalla"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        Me.barDatoTipoProducto.SuperTip = SuperToolTip5
        Me.barDatoTipoProducto.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barEliminados
        '
        Me.barEliminados.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barEliminados.Glyph = ImageResources.GetBitmap49()
        Me.barEliminados.Id = 9
        Me.barEliminados.Name = "barEliminados"
        Me.barEliminados.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem9.Text = "Expandir Grid"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Cambia la visualización del grid llevandolo a sus valores maximos de visualizació" &
    "n en la pantalla"
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        Me.barEliminados.SuperTip = SuperToolTip6
        Me.barEliminados.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'gridControl1
        '
        Me.gridControl1.ContextMenuStrip = Me.contextMenuStrip1
        Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridControl1.Location = New System.Drawing.Point(0, 24)
        Me.gridControl1.MainView = Me.gridView1
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl1.Size = New System.Drawing.Size(525, 469)
        Me.gridControl1.TabIndex = 4
        Me.gridControl1.UseEmbeddedNavigator = True
        Me.gridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView1})
        '
        'contextMenuStrip1
        '
        Me.contextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.copiarToolStripMenuItem2, Me.toolStripSeparator4, Me.Añadir, Me.Actualizar, Me.ToolStripSeparator1, Me.PegarToolStripMenuItem1})
        Me.contextMenuStrip1.Name = "contextMenuStrip"
        Me.contextMenuStrip1.Size = New System.Drawing.Size(200, 104)
        '
        'copiarToolStripMenuItem2
        '
        Me.copiarToolStripMenuItem2.Image = ImageResources.LoadBitmap094()
        Me.copiarToolStripMenuItem2.Name = "copiarToolStripMenuItem2"
        Me.copiarToolStripMenuItem2.Size = New System.Drawing.Size(199, 22)
        Me.copiarToolStripMenuItem2.Text = "Imprimir Previa"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(196, 6)
        '
        'Añadir
        '
        Me.Añadir.Image = ImageResources.GetBitmap085()
        Me.Añadir.Name = "Añadir"
        Me.Añadir.Size = New System.Drawing.Size(199, 22)
        Me.Añadir.Text = "Añadir un Documento (F5)"
        '
        'Actualizar
        '
        Me.Actualizar.Image = ImageResources.GetBitmap091()
        Me.Actualizar.Name = "Actualizar"
        Me.Actualizar.Size = New System.Drawing.Size(199, 22)
        Me.Actualizar.Text = "Actualizar Documento ( F6 )"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(196, 6)
        '
        'PegarToolStripMenuItem1
        '
        Me.PegarToolStripMenuItem1.Image = ImageResources.GetBitmap410()
        Me.PegarToolStripMenuItem1.Name = "PegarToolStripMenuItem1"
        Me.PegarToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.PegarToolStripMenuItem1.Text = "Enviar Información a los Clientes"
        '
        'gridView1
        '
        Me.gridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView1.ColumnPanelRowHeight = 45
        Me.gridView1.GridControl = Me.gridControl1
        Me.gridView1.Name = "gridView1"
        Me.gridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gridView1.OptionsSelection.MultiSelect = True
        Me.gridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView1.OptionsView.EnableAppearanceOddRow = True
        Me.gridView1.OptionsView.RowAutoHeight = True
        Me.gridView1.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.gridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "RecordGridForm15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mantenimiento"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contextMenuStrip1.ResumeLayout(False)
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolBar As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barLargeButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barStaticItemZoom As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barDatoTipoProducto As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barEliminados As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents barLargeButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barLargeButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents contextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents copiarToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Añadir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Actualizar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolBarSeparatorItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PegarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
