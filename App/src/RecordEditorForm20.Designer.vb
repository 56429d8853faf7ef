<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditorForm20
    Inherits DevExpress.XtraEditors.XtraForm

    'Form przesłania metodę dispose, aby wyczyścić listę składników.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm20))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.barFind = New DevExpress.XtraBars.BarCheckItem()
        Me.barAutoFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.btnPrintView = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.barNewSession = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDocDetails = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBrowseFile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.btnManagerPanelClose = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.barAdded = New DevExpress.XtraBars.BarStaticItem()
        Me.labInfoDocNo = New DevExpress.XtraBars.BarStaticItem()
        Me.gridMain = New DevExpress.XtraGrid.GridControl()
        Me.menuMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuNewDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBrowseFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuMain.SuspendLayout()
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barFilter, Me.btnDelete, Me.barFind, Me.btnManagerPanelClose, Me.btnSettings, Me.barAutoFilter, Me.BarDockControl3, Me.btnDocDetails, Me.btnPrintView, Me.barNewSession, Me.btnBrowseFile, Me.btnPrint})
        Me.BarManager.MainMenu = Me.Bar1
        Me.BarManager.MaxItemId = 18
        Me.BarManager.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSettings), New DevExpress.XtraBars.LinkPersistInfo(Me.barFind), New DevExpress.XtraBars.LinkPersistInfo(Me.barAutoFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintView), New DevExpress.XtraBars.LinkPersistInfo(Me.BarDockControl3)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Menu"
        '
        'btnSettings
        '
        Me.btnSettings.Caption = "&Filtry (F2)"
        Me.btnSettings.Id = 7
        Me.btnSettings.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barFind
        '
        Me.barFind.AllowRightClickInMenu = False
        Me.barFind.Caption = "Szukaj (Ctrl+F)"
        Me.barFind.Id = 5
        Me.barFind.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.barFind.Name = "barFind"
        Me.barFind.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barAutoFilter
        '
        Me.barAutoFilter.Caption = "Filtr (F3)"
        Me.barAutoFilter.Id = 8
        Me.barAutoFilter.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.barAutoFilter.Name = "barAutoFilter"
        Me.barAutoFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrintView
        '
        Me.btnPrintView.Caption = "&Podgląd"
        Me.btnPrintView.Id = 12
        Me.btnPrintView.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.btnPrintView.Name = "btnPrintView"
        Me.btnPrintView.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl3
        '
        Me.BarDockControl3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarDockControl3.Id = 9
        Me.BarDockControl3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarDockControl3.Name = "BarDockControl3"
        Me.BarDockControl3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Rozszerzone filtry do wyszukiwania danych"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Przydatne skróty klawiszowe"
        superToolTip1.Items.Add(ToolTipTitleItem1)
        superToolTip1.Items.Add(ToolTipItem1)
        superToolTip1.Items.Add(ToolTipSeparatorItem1)
        superToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarDockControl3.SuperTip = superToolTip1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barNewSession), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDocDetails), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBrowseFile, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status bar"
        '
        'barNewSession
        '
        Me.barNewSession.Caption = "Dokument nowy"
        Me.barNewSession.Id = 14
        Me.barNewSession.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.barNewSession.Name = "barNewSession"
        Me.barNewSession.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Nowy dokument"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Dodaj nowy dokument do listy."
        superToolTip2.Items.Add(ToolTipTitleItem3)
        superToolTip2.Items.Add(ToolTipItem2)
        Me.barNewSession.SuperTip = superToolTip2
        '
        'btnDocDetails
        '
        Me.btnDocDetails.Caption = "&Pokaż"
        Me.btnDocDetails.Id = 11
        Me.btnDocDetails.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.btnDocDetails.Name = "btnDocDetails"
        Me.btnDocDetails.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Widok szczegółowy dokumentu"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Pokazuje wybrany dokument."
        superToolTip3.Items.Add(ToolTipTitleItem4)
        superToolTip3.Items.Add(ToolTipItem3)
        Me.btnDocDetails.SuperTip = superToolTip3
        '
        'btnDelete
        '
        Me.btnDelete.Caption = CallerVerifier.GetString2(-1144024499)
        Me.btnDelete.Id = 4
        Me.btnDelete.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.btnDelete.Name = CallerVerifier.GetString2(-1144201544)
        Me.btnDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        superToolTip4.Items.Add(ToolTipTitleItem5)
        superToolTip4.Items.Add(ToolTipItem4)
        Me.btnDelete.SuperTip = superToolTip4
        '
        'btnBrowseFile
        '
        Me.btnBrowseFile.Caption = CallerVerifier.GetString2(-1144673316)
        Me.btnBrowseFile.Id = 15
        Me.btnBrowseFile.ImageOptions.Image = ImageResources.GetBitmap1164()
        Me.btnBrowseFile.Name = CallerVerifier.GetString2(-1144024000)
        Me.btnBrowseFile.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Drukuj"
        Me.btnPrint.Id = 17
        Me.btnPrint.ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager
        Me.BarDockControlTop.Size = New System.Drawing.Size(525, 24)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 494)
        Me.BarDockControlBottom.Manager = Me.BarManager
        Me.BarDockControlBottom.Size = New System.Drawing.Size(525, 26)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControlLeft.Manager = Me.BarManager
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 470)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(525, 24)
        Me.BarDockControlRight.Manager = Me.BarManager
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 470)
        '
        'barFilter
        '
        Me.barFilter.Caption = "Filtruj na podstawie dokumentu"
        Me.barFilter.Id = 1
        Me.barFilter.Name = "barFilter"
        '
        'btnManagerPanelClose
        '
        Me.btnManagerPanelClose.Caption = "&Podgląd"
        Me.btnManagerPanelClose.Id = 6
        Me.btnManagerPanelClose.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.btnManagerPanelClose.Name = "btnManagerPanelClose"
        Me.btnManagerPanelClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem1
        '
        Me.barStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.barStaticItem1.Id = 9
        Me.barStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem1.Name = "barStaticItem1"
        Me.barStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Ilość dokumentów w siatce"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Jeżeli liczba jest czerwona, to filtry uniemożliwają  wyświetlanie wszystkich dok" & _
    "umentów"
        superToolTip5.Items.Add(ToolTipTitleItem6)
        superToolTip5.Items.Add(ToolTipItem5)
        superToolTip5.Items.Add(ToolTipSeparatorItem2)
        superToolTip5.Items.Add(ToolTipTitleItem7)
        Me.barStaticItem1.SuperTip = superToolTip5
        '
        'barAdded
        '
        Me.barAdded.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.barAdded.Id = 9
        Me.barAdded.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barAdded.Name = "barAdded"
        Me.barAdded.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Ilość dokumentów w siatce"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Jeżeli liczba jest czerwona, to filtry uniemożliwają  wyświetlanie wszystkich dok" & _
    "umentów"
        superToolTip6.Items.Add(ToolTipTitleItem8)
        superToolTip6.Items.Add(ToolTipItem6)
        superToolTip6.Items.Add(ToolTipSeparatorItem3)
        superToolTip6.Items.Add(ToolTipTitleItem9)
        Me.barAdded.SuperTip = superToolTip6
        '
        'labInfoDocNo
        '
        Me.labInfoDocNo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.labInfoDocNo.Id = 9
        Me.labInfoDocNo.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.labInfoDocNo.Name = "labInfoDocNo"
        Me.labInfoDocNo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Ilość dokumentów w siatce"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Jeżeli liczba jest czerwona, to filtry uniemożliwają  wyświetlanie wszystkich dok" & _
    "umentów"
        superToolTip7.Items.Add(ToolTipTitleItem10)
        superToolTip7.Items.Add(ToolTipItem7)
        superToolTip7.Items.Add(ToolTipSeparatorItem4)
        superToolTip7.Items.Add(ToolTipTitleItem11)
        Me.labInfoDocNo.SuperTip = superToolTip7
        '
        'gridMain
        '
        Me.gridMain.ContextMenuStrip = Me.menuMain
        Me.gridMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridMain.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridMain.Location = New System.Drawing.Point(0, 24)
        Me.gridMain.MainView = Me.gridView1
        Me.gridMain.Name = "gridMain"
        Me.gridMain.Size = New System.Drawing.Size(525, 470)
        Me.gridMain.TabIndex = 4
        Me.gridMain.UseEmbeddedNavigator = True
        Me.gridMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView1})
        '
        'menuMain
        '
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewDocument, Me.mnuDelete, Me.mnuSave, Me.ToolStripSeparator1, Me.mnuSelectAll, Me.mnuSelectNone, Me.ToolStripSeparator2, Me.mnuBrowseFile, Me.mnuPrint})
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(173, 170)
        '
        'mnuNewDocument
        '
        Me.mnuNewDocument.Image = ImageResources.GetBitmap303()
        Me.mnuNewDocument.Name = "mnuNewDocument"
        Me.mnuNewDocument.Size = New System.Drawing.Size(172, 22)
        Me.mnuNewDocument.Text = "Dokument nowy"
        '
        'mnuDelete
        '
        Me.mnuDelete.Image = ImageResources.BitmapResource008()
        Me.mnuDelete.Name = CallerVerifier.GetString2(-1144057294)
        Me.mnuDelete.Size = New System.Drawing.Size(172, 22)
        Me.mnuDelete.Text = CallerVerifier.GetString2(-1144024499)
        '
        'mnuSave
        '
        Me.mnuSave.Image = ImageResources.LoadBitmap094()
        Me.mnuSave.Name = CallerVerifier.GetString2(-1144201301)
        Me.mnuSave.Size = New System.Drawing.Size(172, 22)
        Me.mnuSave.Text = "&Pokaż"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = CallerVerifier.GetString2(-1144057260)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Image = ImageResources.GetBitmap085()
        Me.mnuSelectAll.Name = CallerVerifier.GetString2(-1144056889)
        Me.mnuSelectAll.Size = New System.Drawing.Size(172, 22)
        Me.mnuSelectAll.Text = CallerVerifier.GetString2(-1144056960)
        '
        'mnuSelectNone
        '
        Me.mnuSelectNone.Image = ImageResources.GetBitmap091()
        Me.mnuSelectNone.Name = CallerVerifier.GetString2(-1144056991)
        Me.mnuSelectNone.Size = New System.Drawing.Size(172, 22)
        Me.mnuSelectNone.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = CallerVerifier.GetString2(-1144057722)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'mnuBrowseFile
        '
        Me.mnuBrowseFile.Image = ImageResources.GetBitmap1164()
        Me.mnuBrowseFile.Name = CallerVerifier.GetString2(-1144660047)
        Me.mnuBrowseFile.Size = New System.Drawing.Size(172, 22)
        Me.mnuBrowseFile.Text = CallerVerifier.GetString2(-1144673316)
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = ImageResources.GetBitmap1214()
        Me.mnuPrint.Name = CallerVerifier.GetString2(-1144660108)
        Me.mnuPrint.Size = New System.Drawing.Size(172, 22)
        Me.mnuPrint.Text = "Drukuj"
        '
        'gridView1
        '
        Me.gridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView1.ColumnPanelRowHeight = 45
        Me.gridView1.GridControl = Me.gridMain
        Me.gridView1.Name = "gridView1"
        Me.gridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gridView1.OptionsSelection.MultiSelect = True
        Me.gridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView1.OptionsView.EnableAppearanceOddRow = True
        Me.gridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gridView1.OptionsView.RowAutoHeight = True
        Me.gridView1.OptionsView.ShowGroupPanel = False
        '
        'RecordEditorForm20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.gridMain)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144894633)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1144894718)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manager"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuMain.ResumeLayout(False)
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barFind As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnManagerPanelClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barAutoFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barAdded As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents labInfoDocNo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents gridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnDocDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents menuMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewDocument As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectNone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents barNewSession As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBrowseFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuBrowseFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
End Class
