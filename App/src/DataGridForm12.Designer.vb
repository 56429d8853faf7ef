<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm12
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm12))
        Dim ToolTipSeparatorItem46 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem47 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem48 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem49 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.FirstFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HeaderHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GridHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFormMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.SecondBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GroupPanelItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.HelpItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem, Me.FirstFormItem, Me.SecondFormItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 18
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Datenbank aktualisieren"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Gruppierungsfeld"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Filterzeile"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintItem.Id = 12
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HelpItem
        '
        Me.HelpItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpItem.Id = 9
        Me.HelpItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem46.Text = "Tipp:"
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = resources.GetString("resource.Text")
        ToolTipTitleItem47.LeftIndent = 6
        ToolTipTitleItem47.Text = "Filterzeilenbereich einblenden oder ausblenden"
        SuperToolTip1.Items.Add(ToolTipTitleItem46)
        SuperToolTip1.Items.Add(ToolTipItem46)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem46)
        SuperToolTip1.Items.Add(ToolTipTitleItem47)
        Me.HelpItem.SuperTip = SuperToolTip1
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Neue Zeile anfügen (AutoInc)"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Drucken"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Neue Zeile anfügen"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondBar
        '
        Me.SecondBar.BarName = "Custom 3"
        Me.SecondBar.DockCol = 0
        Me.SecondBar.DockRow = 1
        Me.SecondBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstFormItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondFormItem)})
        Me.SecondBar.Text = "Custom 3"
        '
        'FirstFormItem
        '
        Me.FirstFormItem.Caption = "Auswahl aufheben"
        Me.FirstFormItem.Id = 16
        Me.FirstFormItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.FirstFormItem.Name = "FirstFormItem"
        Me.FirstFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondFormItem
        '
        Me.SecondFormItem.Caption = CallerVerifier.GetString2(-1144856561)
        Me.SecondFormItem.Id = 17
        Me.SecondFormItem.ImageOptions.Image = ImageResources.GetBitmap0992()
        Me.SecondFormItem.Name = "SecondFormItem"
        Me.SecondFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(729, 49)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 607)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(729, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 49)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 558)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(729, 49)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 558)
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Suche"
        Me.GroupPanelItem.Id = 1
        Me.GroupPanelItem.Name = "GroupPanelItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HeaderHintItem
        '
        Me.HeaderHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HeaderHintItem.Id = 9
        Me.HeaderHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HeaderHintItem.Name = "HeaderHintItem"
        Me.HeaderHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem49.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem48.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem48.Appearance.Options.UseImage = True
        ToolTipItem48.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem48.LeftIndent = 6
        ToolTipItem48.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        ToolTipTitleItem50.LeftIndent = 6
        ToolTipTitleItem50.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip2.Items.Add(ToolTipTitleItem49)
        SuperToolTip2.Items.Add(ToolTipItem48)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem47)
        SuperToolTip2.Items.Add(ToolTipTitleItem50)
        Me.HeaderHintItem.SuperTip = SuperToolTip2
        '
        'StatusHintItem
        '
        Me.StatusHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusHintItem.Id = 9
        Me.StatusHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusHintItem.Name = "StatusHintItem"
        Me.StatusHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem51.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem49.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem49.Appearance.Options.UseImage = True
        ToolTipItem49.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = resources.GetString(CallerVerifier.GetString2(-1144180732))
        ToolTipTitleItem52.LeftIndent = 6
        ToolTipTitleItem52.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip3.Items.Add(ToolTipTitleItem51)
        SuperToolTip3.Items.Add(ToolTipItem49)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem48)
        SuperToolTip3.Items.Add(ToolTipTitleItem52)
        Me.StatusHintItem.SuperTip = SuperToolTip3
        '
        'GridHintItem
        '
        Me.GridHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GridHintItem.Id = 9
        Me.GridHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GridHintItem.Name = "GridHintItem"
        Me.GridHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem53.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem50.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem50.Appearance.Options.UseImage = True
        ToolTipItem50.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem50.LeftIndent = 6
        ToolTipItem50.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        ToolTipTitleItem54.LeftIndent = 6
        ToolTipTitleItem54.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip4.Items.Add(ToolTipTitleItem53)
        SuperToolTip4.Items.Add(ToolTipItem50)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem49)
        SuperToolTip4.Items.Add(ToolTipTitleItem54)
        Me.GridHintItem.SuperTip = SuperToolTip4
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 49)
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(729, 558)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.TopMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.BottomMenuSeparator, Me.OpenFormMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 148)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "AddRowMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddRowMenuItem.Text = "Neue Zeile anfügen (AutoInc)"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = "Neue Zeile anfügen"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = "Drucken"
        '
        'TopMenuSeparator
        '
        Me.TopMenuSeparator.Name = "TopMenuSeparator"
        Me.TopMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "Alles markieren"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "Markierungen entfernen"
        '
        'BottomMenuSeparator
        '
        Me.BottomMenuSeparator.Name = "BottomMenuSeparator"
        Me.BottomMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'OpenFormMenuItem
        '
        Me.OpenFormMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenFormMenuItem.Name = "OpenFormMenuItem"
        Me.OpenFormMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenFormMenuItem.Text = CallerVerifier.GetString2(-1144856185)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 633)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("ai.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "DataGridForm12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stammdaten bearbeiten"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HeaderHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BottomMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFormMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondFormItem As DevExpress.XtraBars.BarButtonItem
End Class
