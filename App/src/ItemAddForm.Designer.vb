<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ItemAddForm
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
    Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemAddForm))
    Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
    Me.BarMainMenu = New DevExpress.XtraBars.Bar()
    Me.BtnFirst = New DevExpress.XtraBars.BarButtonItem()
    Me.BtnPrevious = New DevExpress.XtraBars.BarButtonItem()
    Me.BtnNext = New DevExpress.XtraBars.BarButtonItem()
    Me.BtnLast = New DevExpress.XtraBars.BarButtonItem()
    Me.BarStatus = New DevExpress.XtraBars.Bar()
    Me.BtnSave = New DevExpress.XtraBars.BarButtonItem()
    Me.BtnClose = New DevExpress.XtraBars.BarButtonItem()
    Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
    Me.BtnLoadList = New DevExpress.XtraBars.BarStaticItem()
    Me.StockRepositoryItem = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.CheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.BtnImport = New DevExpress.XtraBars.BarButtonItem()
    Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
    Me.OpenFileDialog_Log = New System.Windows.Forms.OpenFileDialog()
    Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
    Me.xtpFilters = New DevExpress.XtraTab.XtraTabPage()
    Me.TxtValue20 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue19 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption20 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption19 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue18 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue17 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue16 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue15 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption18 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption17 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption16 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption15 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue14 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue13 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue12 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue11 = New DevExpress.XtraEditors.TextEdit()
    Me.LabelFinal1 = New System.Windows.Forms.Label()
    Me.TxtCaption14 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption13 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption12 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption11 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue10 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue9 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption10 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption9 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue8 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue7 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue6 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue5 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption8 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption7 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption6 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption5 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue4 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue3 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue2 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtValue1 = New DevExpress.XtraEditors.TextEdit()
    Me.LabelFinal2 = New System.Windows.Forms.Label()
    Me.TxtCaption4 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption3 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption2 = New DevExpress.XtraEditors.TextEdit()
    Me.TxtCaption1 = New DevExpress.XtraEditors.TextEdit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.StockRepositoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabControl1.SuspendLayout()
    Me.xtpFilters.SuspendLayout()
    CType(Me.TxtValue20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtValue1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtCaption1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BarManager1
    '
    Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMainMenu, Me.BarStatus})
    Me.BarManager1.DockControls.Add(Me.barDockControlTop)
    Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
    Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
    Me.BarManager1.DockControls.Add(Me.barDockControlRight)
    Me.BarManager1.Form = Me
    Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnSave, Me.BtnFirst, Me.BtnPrevious, Me.BtnNext, Me.BtnLast, Me.BtnClose, Me.BtnLoadList})
    Me.BarManager1.MainMenu = Me.BarMainMenu
    Me.BarManager1.MaxItemId = 11
    Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StockRepositoryItem, Me.CheckEdit4})
    Me.BarManager1.StatusBar = Me.BarStatus
    '
    'BarMainMenu
    '
    Me.BarMainMenu.BarName = "Main menu"
    Me.BarMainMenu.DockCol = 0
    Me.BarMainMenu.DockRow = 0
    Me.BarMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.BarMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnFirst), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnNext), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnLast)})
    Me.BarMainMenu.OptionsBar.AllowQuickCustomization = False
    Me.BarMainMenu.OptionsBar.DrawDragBorder = False
    Me.BarMainMenu.OptionsBar.MultiLine = True
    Me.BarMainMenu.OptionsBar.UseWholeRow = True
    Me.BarMainMenu.Text = "Main menu"
    Me.BarMainMenu.Visible = False
    '
    'BtnFirst
    '
    Me.BtnFirst.Caption = "&Grabar"
    Me.BtnFirst.Glyph = ImageResources.LoadBitmap089()
    Me.BtnFirst.Id = 1
    Me.BtnFirst.Name = "ItemSAVE"
    '
    'BtnPrevious
    '
    Me.BtnPrevious.Caption = "&Exportar"
    Me.BtnPrevious.Glyph = ImageResources.LoadBitmap092()
    Me.BtnPrevious.Id = 2
    Me.BtnPrevious.Name = "BtnExport"
    '
    'BtnNext
    '
    Me.BtnNext.Caption = "&Utilidades"
    Me.BtnNext.Glyph = ImageResources.LoadBitmap091()
    Me.BtnNext.Id = 3
    Me.BtnNext.Name = "BtnUts"
    '
    'BtnLast
    '
    Me.BtnLast.Caption = "&Procesar"
    Me.BtnLast.Glyph = ImageResources.LoadBitmap090()
    Me.BtnLast.Id = 4
    Me.BtnLast.Name = "BtnExec"
    '
    'BarStatus
    '
    Me.BarStatus.BarName = "StatusBar"
    Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
    Me.BarStatus.DockCol = 0
    Me.BarStatus.DockRow = 0
    Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnClose)})
    Me.BarStatus.OptionsBar.AllowQuickCustomization = False
    Me.BarStatus.OptionsBar.DrawDragBorder = False
    Me.BarStatus.OptionsBar.UseWholeRow = True
    Me.BarStatus.Text = "StatusBar"
    '
    'BtnSave
    '
    Me.BtnSave.Caption = TranslationModule.Translate("Total of selected rows 999 of 999")
    Me.BtnSave.Glyph = ImageResources.BitmapResource011()
    Me.BtnSave.Id = 0
    Me.BtnSave.Name = "BtnTotTprices"
    Me.BtnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'BtnClose
    '
    Me.BtnClose.Caption = CallerVerifier.GetString2(-1144011280)
    Me.BtnClose.Glyph = ImageResources.GetBitmap0142()
    Me.BtnClose.Id = 5
    Me.BtnClose.Name = "BtnTxtLoad"
    Me.BtnClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'barDockControlTop
    '
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlTop.Size = New System.Drawing.Size(895, 24)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 339)
    Me.barDockControlBottom.Size = New System.Drawing.Size(895, 27)
    '
    'barDockControlLeft
    '
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 315)
    '
    'barDockControlRight
    '
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(895, 24)
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 315)
    '
    'BtnLoadList
    '
    Me.BtnLoadList.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.BtnLoadList.Glyph = ImageResources.GetBitmap49()
    Me.BtnLoadList.Id = 9
    Me.BtnLoadList.Name = "BtnLoadList"
    Me.BtnLoadList.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem1.Text = "Calcular Total de la lista?"
    ToolTipItem19.Appearance.Image = ImageResources.GetBitmap48()
    ToolTipItem19.Appearance.Options.UseImage = True
    ToolTipItem19.Image = ImageResources.GetBitmap48()
    ToolTipItem19.LeftIndent = 6
    ToolTipItem19.Text = resources.GetString("ToolTipItem19.Text")
    ToolTipTitleItem2.LeftIndent = 6
    ToolTipTitleItem2.Text = "Iniciando la Carga De Lista de precios"
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem19)
    SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
    SuperToolTip1.Items.Add(ToolTipTitleItem2)
    Me.BtnLoadList.SuperTip = SuperToolTip1
    Me.BtnLoadList.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'StockRepositoryItem
    '
    Me.StockRepositoryItem.AutoHeight = False
    Me.StockRepositoryItem.Name = "StockRepositoryItem"
    '
    'CheckEdit4
    '
    Me.CheckEdit4.AutoHeight = False
    Me.CheckEdit4.Name = "CheckEdit4"
    '
    'BtnImport
    '
    Me.BtnImport.Caption = "&Cargar"
    Me.BtnImport.Glyph = ImageResources.LoadBitmap089()
    Me.BtnImport.Id = 1
    Me.BtnImport.Name = "BtnImport"
    '
    'BarStaticItem1
    '
    Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.BarStaticItem1.Glyph = ImageResources.GetBitmap49()
    Me.BarStaticItem1.Id = 9
    Me.BarStaticItem1.Name = "BtnTextLoad"
    Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem3.Text = "Calcular Total de la lista?"
    ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
    ToolTipItem2.Appearance.Options.UseImage = True
    ToolTipItem2.Image = ImageResources.GetBitmap48()
    ToolTipItem2.LeftIndent = 6
    ToolTipItem2.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
    ToolTipTitleItem4.LeftIndent = 6
    ToolTipTitleItem4.Text = "Iniciando la Carga De Lista de precios"
    SuperToolTip2.Items.Add(ToolTipTitleItem3)
    SuperToolTip2.Items.Add(ToolTipItem2)
    SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
    SuperToolTip2.Items.Add(ToolTipTitleItem4)
    Me.BarStaticItem1.SuperTip = SuperToolTip2
    Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'OpenFileDialog_Log
    '
    Me.OpenFileDialog_Log.RestoreDirectory = True
    '
    'XtraTabControl1
    '
    Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraTabControl1.Location = New System.Drawing.Point(0, 24)
    Me.XtraTabControl1.Name = "XtraTabControl1"
    Me.XtraTabControl1.SelectedTabPage = Me.xtpFilters
    Me.XtraTabControl1.Size = New System.Drawing.Size(895, 315)
    Me.XtraTabControl1.TabIndex = 111
    Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpFilters})
    '
    'xtpFilters
    '
    Me.xtpFilters.Controls.Add(Me.TxtValue20)
    Me.xtpFilters.Controls.Add(Me.TxtValue19)
    Me.xtpFilters.Controls.Add(Me.TxtCaption20)
    Me.xtpFilters.Controls.Add(Me.TxtCaption19)
    Me.xtpFilters.Controls.Add(Me.TxtValue18)
    Me.xtpFilters.Controls.Add(Me.TxtValue17)
    Me.xtpFilters.Controls.Add(Me.TxtValue16)
    Me.xtpFilters.Controls.Add(Me.TxtValue15)
    Me.xtpFilters.Controls.Add(Me.TxtCaption18)
    Me.xtpFilters.Controls.Add(Me.TxtCaption17)
    Me.xtpFilters.Controls.Add(Me.TxtCaption16)
    Me.xtpFilters.Controls.Add(Me.TxtCaption15)
    Me.xtpFilters.Controls.Add(Me.TxtValue14)
    Me.xtpFilters.Controls.Add(Me.TxtValue13)
    Me.xtpFilters.Controls.Add(Me.TxtValue12)
    Me.xtpFilters.Controls.Add(Me.TxtValue11)
    Me.xtpFilters.Controls.Add(Me.LabelFinal1)
    Me.xtpFilters.Controls.Add(Me.TxtCaption14)
    Me.xtpFilters.Controls.Add(Me.TxtCaption13)
    Me.xtpFilters.Controls.Add(Me.TxtCaption12)
    Me.xtpFilters.Controls.Add(Me.TxtCaption11)
    Me.xtpFilters.Controls.Add(Me.TxtValue10)
    Me.xtpFilters.Controls.Add(Me.TxtValue9)
    Me.xtpFilters.Controls.Add(Me.TxtCaption10)
    Me.xtpFilters.Controls.Add(Me.TxtCaption9)
    Me.xtpFilters.Controls.Add(Me.TxtValue8)
    Me.xtpFilters.Controls.Add(Me.TxtValue7)
    Me.xtpFilters.Controls.Add(Me.TxtValue6)
    Me.xtpFilters.Controls.Add(Me.TxtValue5)
    Me.xtpFilters.Controls.Add(Me.TxtCaption8)
    Me.xtpFilters.Controls.Add(Me.TxtCaption7)
    Me.xtpFilters.Controls.Add(Me.TxtCaption6)
    Me.xtpFilters.Controls.Add(Me.TxtCaption5)
    Me.xtpFilters.Controls.Add(Me.TxtValue4)
    Me.xtpFilters.Controls.Add(Me.TxtValue3)
    Me.xtpFilters.Controls.Add(Me.TxtValue2)
    Me.xtpFilters.Controls.Add(Me.TxtValue1)
    Me.xtpFilters.Controls.Add(Me.LabelFinal2)
    Me.xtpFilters.Controls.Add(Me.TxtCaption4)
    Me.xtpFilters.Controls.Add(Me.TxtCaption3)
    Me.xtpFilters.Controls.Add(Me.TxtCaption2)
    Me.xtpFilters.Controls.Add(Me.TxtCaption1)
    Me.xtpFilters.Name = "xtpFilters"
    Me.xtpFilters.Size = New System.Drawing.Size(889, 287)
    Me.xtpFilters.Text = "Carga Ward"
    '
    'TxtValue20
    '
    Me.TxtValue20.Location = New System.Drawing.Point(664, 257)
    Me.TxtValue20.MenuManager = Me.BarManager1
    Me.TxtValue20.Name = "TxtValue20"
    Me.TxtValue20.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue20.Properties.MaxLength = 255
    Me.TxtValue20.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue20.TabIndex = 404
    '
    'TxtValue19
    '
    Me.TxtValue19.Location = New System.Drawing.Point(664, 231)
    Me.TxtValue19.MenuManager = Me.BarManager1
    Me.TxtValue19.Name = "TxtValue19"
    Me.TxtValue19.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue19.Properties.MaxLength = 255
    Me.TxtValue19.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue19.TabIndex = 403
    '
    'TxtCaption20
    '
    Me.TxtCaption20.Location = New System.Drawing.Point(447, 257)
    Me.TxtCaption20.MenuManager = Me.BarManager1
    Me.TxtCaption20.Name = "TxtCaption20"
    Me.TxtCaption20.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption20.Properties.MaxLength = 255
    Me.TxtCaption20.Properties.ReadOnly = True
    Me.TxtCaption20.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption20.TabIndex = 402
    '
    'TxtCaption19
    '
    Me.TxtCaption19.Location = New System.Drawing.Point(447, 231)
    Me.TxtCaption19.MenuManager = Me.BarManager1
    Me.TxtCaption19.Name = "TxtCaption19"
    Me.TxtCaption19.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption19.Properties.MaxLength = 255
    Me.TxtCaption19.Properties.ReadOnly = True
    Me.TxtCaption19.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption19.TabIndex = 401
    '
    'TxtValue18
    '
    Me.TxtValue18.Location = New System.Drawing.Point(664, 205)
    Me.TxtValue18.MenuManager = Me.BarManager1
    Me.TxtValue18.Name = "TxtValue18"
    Me.TxtValue18.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue18.Properties.MaxLength = 255
    Me.TxtValue18.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue18.TabIndex = 400
    '
    'TxtValue17
    '
    Me.TxtValue17.Location = New System.Drawing.Point(664, 179)
    Me.TxtValue17.MenuManager = Me.BarManager1
    Me.TxtValue17.Name = "TxtValue17"
    Me.TxtValue17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue17.Properties.MaxLength = 255
    Me.TxtValue17.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue17.TabIndex = 399
    '
    'TxtValue16
    '
    Me.TxtValue16.Location = New System.Drawing.Point(664, 153)
    Me.TxtValue16.MenuManager = Me.BarManager1
    Me.TxtValue16.Name = "TxtValue16"
    Me.TxtValue16.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue16.Properties.MaxLength = 255
    Me.TxtValue16.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue16.TabIndex = 398
    '
    'TxtValue15
    '
    Me.TxtValue15.Location = New System.Drawing.Point(664, 127)
    Me.TxtValue15.MenuManager = Me.BarManager1
    Me.TxtValue15.Name = "TxtValue15"
    Me.TxtValue15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue15.Properties.MaxLength = 255
    Me.TxtValue15.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue15.TabIndex = 397
    '
    'TxtCaption18
    '
    Me.TxtCaption18.Location = New System.Drawing.Point(447, 205)
    Me.TxtCaption18.MenuManager = Me.BarManager1
    Me.TxtCaption18.Name = "TxtCaption18"
    Me.TxtCaption18.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption18.Properties.MaxLength = 255
    Me.TxtCaption18.Properties.ReadOnly = True
    Me.TxtCaption18.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption18.TabIndex = 396
    '
    'TxtCaption17
    '
    Me.TxtCaption17.Location = New System.Drawing.Point(447, 179)
    Me.TxtCaption17.MenuManager = Me.BarManager1
    Me.TxtCaption17.Name = "TxtCaption17"
    Me.TxtCaption17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption17.Properties.MaxLength = 255
    Me.TxtCaption17.Properties.ReadOnly = True
    Me.TxtCaption17.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption17.TabIndex = 395
    '
    'TxtCaption16
    '
    Me.TxtCaption16.Location = New System.Drawing.Point(447, 153)
    Me.TxtCaption16.MenuManager = Me.BarManager1
    Me.TxtCaption16.Name = "TxtCaption16"
    Me.TxtCaption16.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption16.Properties.MaxLength = 255
    Me.TxtCaption16.Properties.ReadOnly = True
    Me.TxtCaption16.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption16.TabIndex = 394
    '
    'TxtCaption15
    '
    Me.TxtCaption15.Location = New System.Drawing.Point(447, 127)
    Me.TxtCaption15.MenuManager = Me.BarManager1
    Me.TxtCaption15.Name = "TxtCaption15"
    Me.TxtCaption15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption15.Properties.MaxLength = 255
    Me.TxtCaption15.Properties.ReadOnly = True
    Me.TxtCaption15.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption15.TabIndex = 393
    '
    'TxtValue14
    '
    Me.TxtValue14.Location = New System.Drawing.Point(664, 101)
    Me.TxtValue14.MenuManager = Me.BarManager1
    Me.TxtValue14.Name = "TxtValue14"
    Me.TxtValue14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue14.Properties.MaxLength = 255
    Me.TxtValue14.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue14.TabIndex = 392
    '
    'TxtValue13
    '
    Me.TxtValue13.Location = New System.Drawing.Point(664, 75)
    Me.TxtValue13.MenuManager = Me.BarManager1
    Me.TxtValue13.Name = "TxtValue13"
    Me.TxtValue13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue13.Properties.MaxLength = 255
    Me.TxtValue13.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue13.TabIndex = 391
    '
    'TxtValue12
    '
    Me.TxtValue12.Location = New System.Drawing.Point(664, 49)
    Me.TxtValue12.MenuManager = Me.BarManager1
    Me.TxtValue12.Name = "TxtValue12"
    Me.TxtValue12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue12.Properties.MaxLength = 255
    Me.TxtValue12.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue12.TabIndex = 390
    '
    'TxtValue11
    '
    Me.TxtValue11.Location = New System.Drawing.Point(664, 23)
    Me.TxtValue11.MenuManager = Me.BarManager1
    Me.TxtValue11.Name = "TxtValue11"
    Me.TxtValue11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue11.Properties.MaxLength = 255
    Me.TxtValue11.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue11.TabIndex = 389
    '
    'LabelFinal1
    '
    Me.LabelFinal1.AutoSize = True
    Me.LabelFinal1.Location = New System.Drawing.Point(763, 7)
    Me.LabelFinal1.Name = "LabelFinal1"
    Me.LabelFinal1.Size = New System.Drawing.Size(32, 13)
    Me.LabelFinal1.TabIndex = 388
    Me.LabelFinal1.Text = "Final"
    '
    'TxtCaption14
    '
    Me.TxtCaption14.Location = New System.Drawing.Point(447, 101)
    Me.TxtCaption14.MenuManager = Me.BarManager1
    Me.TxtCaption14.Name = "TxtCaption14"
    Me.TxtCaption14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption14.Properties.MaxLength = 255
    Me.TxtCaption14.Properties.ReadOnly = True
    Me.TxtCaption14.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption14.TabIndex = 387
    '
    'TxtCaption13
    '
    Me.TxtCaption13.Location = New System.Drawing.Point(447, 75)
    Me.TxtCaption13.MenuManager = Me.BarManager1
    Me.TxtCaption13.Name = "TxtCaption13"
    Me.TxtCaption13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption13.Properties.MaxLength = 255
    Me.TxtCaption13.Properties.ReadOnly = True
    Me.TxtCaption13.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption13.TabIndex = 386
    '
    'TxtCaption12
    '
    Me.TxtCaption12.Location = New System.Drawing.Point(447, 49)
    Me.TxtCaption12.MenuManager = Me.BarManager1
    Me.TxtCaption12.Name = "TxtCaption12"
    Me.TxtCaption12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption12.Properties.MaxLength = 255
    Me.TxtCaption12.Properties.ReadOnly = True
    Me.TxtCaption12.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption12.TabIndex = 385
    '
    'TxtCaption11
    '
    Me.TxtCaption11.Location = New System.Drawing.Point(447, 23)
    Me.TxtCaption11.MenuManager = Me.BarManager1
    Me.TxtCaption11.Name = "TxtCaption11"
    Me.TxtCaption11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption11.Properties.MaxLength = 255
    Me.TxtCaption11.Properties.ReadOnly = True
    Me.TxtCaption11.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption11.TabIndex = 384
    '
    'TxtValue10
    '
    Me.TxtValue10.Location = New System.Drawing.Point(222, 257)
    Me.TxtValue10.MenuManager = Me.BarManager1
    Me.TxtValue10.Name = "TxtValue10"
    Me.TxtValue10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue10.Properties.MaxLength = 255
    Me.TxtValue10.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue10.TabIndex = 382
    '
    'TxtValue9
    '
    Me.TxtValue9.Location = New System.Drawing.Point(222, 231)
    Me.TxtValue9.MenuManager = Me.BarManager1
    Me.TxtValue9.Name = "TxtValue9"
    Me.TxtValue9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue9.Properties.MaxLength = 255
    Me.TxtValue9.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue9.TabIndex = 381
    '
    'TxtCaption10
    '
    Me.TxtCaption10.Location = New System.Drawing.Point(5, 257)
    Me.TxtCaption10.MenuManager = Me.BarManager1
    Me.TxtCaption10.Name = "TxtCaption10"
    Me.TxtCaption10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption10.Properties.MaxLength = 255
    Me.TxtCaption10.Properties.ReadOnly = True
    Me.TxtCaption10.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption10.TabIndex = 375
    '
    'TxtCaption9
    '
    Me.TxtCaption9.Location = New System.Drawing.Point(5, 231)
    Me.TxtCaption9.MenuManager = Me.BarManager1
    Me.TxtCaption9.Name = "TxtCaption9"
    Me.TxtCaption9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption9.Properties.MaxLength = 255
    Me.TxtCaption9.Properties.ReadOnly = True
    Me.TxtCaption9.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption9.TabIndex = 373
    '
    'TxtValue8
    '
    Me.TxtValue8.Location = New System.Drawing.Point(222, 205)
    Me.TxtValue8.MenuManager = Me.BarManager1
    Me.TxtValue8.Name = "TxtValue8"
    Me.TxtValue8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue8.Properties.MaxLength = 255
    Me.TxtValue8.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue8.TabIndex = 372
    '
    'TxtValue7
    '
    Me.TxtValue7.Location = New System.Drawing.Point(222, 179)
    Me.TxtValue7.MenuManager = Me.BarManager1
    Me.TxtValue7.Name = "TxtValue7"
    Me.TxtValue7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue7.Properties.MaxLength = 255
    Me.TxtValue7.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue7.TabIndex = 371
    '
    'TxtValue6
    '
    Me.TxtValue6.Location = New System.Drawing.Point(222, 153)
    Me.TxtValue6.MenuManager = Me.BarManager1
    Me.TxtValue6.Name = "TxtValue6"
    Me.TxtValue6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue6.Properties.MaxLength = 255
    Me.TxtValue6.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue6.TabIndex = 370
    '
    'TxtValue5
    '
    Me.TxtValue5.Location = New System.Drawing.Point(222, 127)
    Me.TxtValue5.MenuManager = Me.BarManager1
    Me.TxtValue5.Name = "TxtValue5"
    Me.TxtValue5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue5.Properties.MaxLength = 255
    Me.TxtValue5.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue5.TabIndex = 369
    '
    'TxtCaption8
    '
    Me.TxtCaption8.Location = New System.Drawing.Point(5, 205)
    Me.TxtCaption8.MenuManager = Me.BarManager1
    Me.TxtCaption8.Name = "TxtCaption8"
    Me.TxtCaption8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption8.Properties.MaxLength = 255
    Me.TxtCaption8.Properties.ReadOnly = True
    Me.TxtCaption8.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption8.TabIndex = 367
    '
    'TxtCaption7
    '
    Me.TxtCaption7.Location = New System.Drawing.Point(5, 179)
    Me.TxtCaption7.MenuManager = Me.BarManager1
    Me.TxtCaption7.Name = "TxtCaption7"
    Me.TxtCaption7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption7.Properties.MaxLength = 255
    Me.TxtCaption7.Properties.ReadOnly = True
    Me.TxtCaption7.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption7.TabIndex = 365
    '
    'TxtCaption6
    '
    Me.TxtCaption6.Location = New System.Drawing.Point(5, 153)
    Me.TxtCaption6.MenuManager = Me.BarManager1
    Me.TxtCaption6.Name = "TxtCaption6"
    Me.TxtCaption6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption6.Properties.MaxLength = 255
    Me.TxtCaption6.Properties.ReadOnly = True
    Me.TxtCaption6.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption6.TabIndex = 363
    '
    'TxtCaption5
    '
    Me.TxtCaption5.Location = New System.Drawing.Point(5, 127)
    Me.TxtCaption5.MenuManager = Me.BarManager1
    Me.TxtCaption5.Name = "TxtCaption5"
    Me.TxtCaption5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption5.Properties.MaxLength = 255
    Me.TxtCaption5.Properties.ReadOnly = True
    Me.TxtCaption5.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption5.TabIndex = 361
    '
    'TxtValue4
    '
    Me.TxtValue4.Location = New System.Drawing.Point(222, 101)
    Me.TxtValue4.MenuManager = Me.BarManager1
    Me.TxtValue4.Name = "TxtValue4"
    Me.TxtValue4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue4.Properties.MaxLength = 255
    Me.TxtValue4.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue4.TabIndex = 360
    '
    'TxtValue3
    '
    Me.TxtValue3.Location = New System.Drawing.Point(222, 75)
    Me.TxtValue3.MenuManager = Me.BarManager1
    Me.TxtValue3.Name = "TxtValue3"
    Me.TxtValue3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue3.Properties.MaxLength = 255
    Me.TxtValue3.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue3.TabIndex = 359
    '
    'TxtValue2
    '
    Me.TxtValue2.Location = New System.Drawing.Point(222, 49)
    Me.TxtValue2.MenuManager = Me.BarManager1
    Me.TxtValue2.Name = "TxtValue2"
    Me.TxtValue2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue2.Properties.MaxLength = 255
    Me.TxtValue2.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue2.TabIndex = 358
    '
    'TxtValue1
    '
    Me.TxtValue1.Location = New System.Drawing.Point(222, 23)
    Me.TxtValue1.MenuManager = Me.BarManager1
    Me.TxtValue1.Name = "TxtValue1"
    Me.TxtValue1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtValue1.Properties.MaxLength = 255
    Me.TxtValue1.Size = New System.Drawing.Size(219, 20)
    Me.TxtValue1.TabIndex = 357
    '
    'LabelFinal2
    '
    Me.LabelFinal2.AutoSize = True
    Me.LabelFinal2.Location = New System.Drawing.Point(321, 7)
    Me.LabelFinal2.Name = "LabelFinal2"
    Me.LabelFinal2.Size = New System.Drawing.Size(32, 13)
    Me.LabelFinal2.TabIndex = 351
    Me.LabelFinal2.Text = "Final"
    '
    'TxtCaption4
    '
    Me.TxtCaption4.Location = New System.Drawing.Point(5, 101)
    Me.TxtCaption4.MenuManager = Me.BarManager1
    Me.TxtCaption4.Name = "TxtCaption4"
    Me.TxtCaption4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption4.Properties.MaxLength = 255
    Me.TxtCaption4.Properties.ReadOnly = True
    Me.TxtCaption4.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption4.TabIndex = 344
    '
    'TxtCaption3
    '
    Me.TxtCaption3.Location = New System.Drawing.Point(5, 75)
    Me.TxtCaption3.MenuManager = Me.BarManager1
    Me.TxtCaption3.Name = "TxtCaption3"
    Me.TxtCaption3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption3.Properties.MaxLength = 255
    Me.TxtCaption3.Properties.ReadOnly = True
    Me.TxtCaption3.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption3.TabIndex = 342
    '
    'TxtCaption2
    '
    Me.TxtCaption2.Location = New System.Drawing.Point(5, 49)
    Me.TxtCaption2.MenuManager = Me.BarManager1
    Me.TxtCaption2.Name = "TxtCaption2"
    Me.TxtCaption2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption2.Properties.MaxLength = 255
    Me.TxtCaption2.Properties.ReadOnly = True
    Me.TxtCaption2.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption2.TabIndex = 340
    '
    'TxtCaption1
    '
    Me.TxtCaption1.Location = New System.Drawing.Point(5, 23)
    Me.TxtCaption1.MenuManager = Me.BarManager1
    Me.TxtCaption1.Name = "TxtCaption1"
    Me.TxtCaption1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TxtCaption1.Properties.MaxLength = 255
    Me.TxtCaption1.Properties.ReadOnly = True
    Me.TxtCaption1.Size = New System.Drawing.Size(211, 20)
    Me.TxtCaption1.TabIndex = 338
    '
    'ItemAddForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(895, 366)
    Me.Controls.Add(Me.XtraTabControl1)
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.barDockControlTop)
    Me.KeyPreview = True
    Me.Name = "ItemAddForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Carga Ward"
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.StockRepositoryItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabControl1.ResumeLayout(False)
    Me.xtpFilters.ResumeLayout(False)
    Me.xtpFilters.PerformLayout()
    CType(Me.TxtValue20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtValue1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtCaption1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
  Friend WithEvents BtnFirst As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarMainMenu As DevExpress.XtraBars.Bar
  Friend WithEvents BarStatus As DevExpress.XtraBars.Bar
  Friend WithEvents BtnSave As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BtnPrevious As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BtnNext As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BtnLast As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BtnImport As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BtnClose As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents StockRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents BtnLoadList As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents OpenFileDialog_Log As System.Windows.Forms.OpenFileDialog
  Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
  Friend WithEvents xtpFilters As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents TxtValue4 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue3 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue2 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue1 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LabelFinal2 As System.Windows.Forms.Label
  Friend WithEvents TxtValue20 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue19 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue18 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue17 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue16 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue15 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue14 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue13 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue12 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue11 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LabelFinal1 As System.Windows.Forms.Label
  Friend WithEvents TxtValue10 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue9 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue8 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue7 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue6 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtValue5 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption20 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption19 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption18 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption17 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption16 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption15 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption14 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption13 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption12 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption11 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption10 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption9 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption8 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption7 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption6 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption5 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption4 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption3 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption2 As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TxtCaption1 As DevExpress.XtraEditors.TextEdit

End Class
