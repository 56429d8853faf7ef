<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm31
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm31))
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
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SpacerItem = New DevExpress.XtraBars.BarStaticItem()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.AddItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LoadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CounterItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.LookupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.AllowCustomization = False
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.BottomBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDockControl)
        Me.ToolbarManager.DockControls.Add(Me.BottomDockControl)
        Me.ToolbarManager.DockControls.Add(Me.LeftDockControl)
        Me.ToolbarManager.DockControls.Add(Me.RightDockControl)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsCheckItem, Me.LoadItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.SpacerItem, Me.SaveItem, Me.PrintItem, Me.AddItem})
        Me.ToolbarManager.MainMenu = Me.MainMenuBar
        Me.ToolbarManager.MaxItemId = 15
        Me.ToolbarManager.StatusBar = Me.BottomBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "MenuBar"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SpacerItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "MenuBar"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Schließen"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Search field"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "eigene Layout"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Drucken"
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 12
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SpacerItem
        '
        Me.SpacerItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SpacerItem.Glyph = ImageResources.GetBitmap49()
        Me.SpacerItem.Id = 9
        Me.SpacerItem.Name = "SpacerItem"
        Me.SpacerItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Neu Laden"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem9.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Daten erneut aus der Datenbank lesen."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.SpacerItem.SuperTip = SuperToolTip1
        Me.SpacerItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BottomBar
        '
        Me.BottomBar.BarName = "Kopfleiste"
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LoadItem)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = "Kopfleiste"
        '
        'AddItem
        '
        Me.AddItem.Caption = "Neuer Eintrag"
        Me.AddItem.Glyph = ImageResources.GetBitmap303()
        Me.AddItem.Id = 14
        Me.AddItem.Name = "AddItem"
        Me.AddItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Einfügen eines neuen Datensatzes"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Benutzen Sie bitte nicht den Button in den Kalender oder hier in der Liste !"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("&Suchleiste")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Anzeige der Suchleiste"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Bitte geben Sie den zu suchenden Eintrag ein Drücken Sie dann<Enter>. Die Taste <" &
    "ESC> setzt die Suche zurück "
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'LoadItem
        '
        Me.LoadItem.Caption = "Seite einrichten"
        Me.LoadItem.Glyph = ImageResources.BitmapResource008()
        Me.LoadItem.Id = 4
        Me.LoadItem.Name = "LoadItem"
        Me.LoadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Seite einrichten"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Mit Seite einrichten können sie die Seitenausrichtung von hoch auf Quer oder umge" &
    "kehrt verändern."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.LoadItem.SuperTip = SuperToolTip4
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(462, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 493)
        Me.BottomDockControl.Size = New System.Drawing.Size(462, 27)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 469)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(462, 24)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 469)
        '
        'OptionsCheckItem
        '
        Me.OptionsCheckItem.Caption = "Search field"
        Me.OptionsCheckItem.Id = 1
        Me.OptionsCheckItem.Name = "OptionsCheckItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Drucken"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItem
        '
        Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItem.Glyph = ImageResources.GetBitmap49()
        Me.InfoItem.Id = 9
        Me.InfoItem.Name = "InfoItem"
        Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = ""
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.InfoItem.SuperTip = SuperToolTip5
        Me.InfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CounterItem
        '
        Me.CounterItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CounterItem.Glyph = ImageResources.GetBitmap49()
        Me.CounterItem.Id = 9
        Me.CounterItem.Name = "CounterItem"
        Me.CounterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = ""
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.CounterItem.SuperTip = SuperToolTip6
        Me.CounterItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Glyph = ImageResources.GetBitmap49()
        Me.HintItem.Id = 9
        Me.HintItem.Name = "HintItem"
        Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = ""
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.HintItem.SuperTip = SuperToolTip7
        Me.HintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(462, 469)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.FirstSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondSeparator, Me.LookupMenuItem})
        Me.GridContextMenu.Name = "cmsOpts"
        Me.GridContextMenu.Size = New System.Drawing.Size(195, 170)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddMenuItem.Name = "AddMenuItem"
        Me.AddMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AddMenuItem.Text = "Neuer Eintrag"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DeleteMenuItem.Text = "Seite einrichten"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SaveMenuItem.Text = TranslationModule.Translate("&Suchleiste")
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "oStrip2"
        Me.FirstSeparator.Size = New System.Drawing.Size(191, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SelectAllMenuItem.Text = ""
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ClearSelectionMenuItem.Text = "eigenes Layout"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "ToolStripSeparator1"
        Me.SecondSeparator.Size = New System.Drawing.Size(191, 6)
        '
        'LookupMenuItem
        '
        Me.LookupMenuItem.Image = ImageResources.GetBitmap410()
        Me.LookupMenuItem.Name = "LookupMenuItem"
        Me.LookupMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.LookupMenuItem.Text = "Neue Zei&le einfügen"
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 45
        Me.MainView.GridControl = Me.DataGrid
        Me.MainView.Name = "MainView"
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm31
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = "DataGridForm31"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ToDo-Liste"
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents LoadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SpacerItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CounterItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents SaveMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents AddMenuItem As ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As ToolStripMenuItem
    Friend WithEvents FirstSeparator As ToolStripSeparator
    Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondSeparator As ToolStripSeparator
    Friend WithEvents LookupMenuItem As ToolStripMenuItem
End Class
