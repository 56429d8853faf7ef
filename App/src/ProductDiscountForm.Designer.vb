<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductDiscountForm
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
        Dim HelpSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim HelpTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim HelpTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductDiscountForm))
        Dim HelpSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim HelpKeyTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim AddSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim AddTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim AddTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SaveSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim SaveTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SaveTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim DeleteSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim DeleteTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim DeleteTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SaveHintSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim SaveHintTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SaveHintTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SaveHintSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim SaveHintKeyTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditHintSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim EditHintTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditHintTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditHintSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim EditHintKeyTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim DeleteHintSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim DeleteHintTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim DeleteHintTextItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim DeleteHintSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim DeleteHintKeyTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.EditHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DeleteHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.HiddenBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.HelpHintItem, Me.SaveItem, Me.PreviewItem, Me.AddItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 16
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpHintItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Refresh"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Find panel"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Auto filter row"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PreviewItem
        '
        Me.PreviewItem.Caption = "Print preview"
        Me.PreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PreviewItem.Id = 12
        Me.PreviewItem.Name = "PreviewItem"
        Me.PreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HelpHintItem
        '
        Me.HelpHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpHintItem.Glyph = ImageResources.GetBitmap49()
        Me.HelpHintItem.Id = 9
        Me.HelpHintItem.Name = "HelpHintItem"
        Me.HelpHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        HelpTitleItem.Text = "Print"
        HelpTextItem.LeftIndent = 6
        HelpTextItem.Text = "Print listing"
        HelpKeyTitleItem.LeftIndent = 6
        HelpKeyTitleItem.Text = "<b>F8</b> button key"
        HelpSuperToolTip.Items.Add(HelpTitleItem)
        HelpSuperToolTip.Items.Add(HelpTextItem)
        HelpSuperToolTip.Items.Add(HelpSeparatorItem)
        HelpSuperToolTip.Items.Add(HelpKeyTitleItem)
        Me.HelpHintItem.SuperTip = HelpSuperToolTip
        Me.HelpHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'AddItem
        '
        Me.AddItem.Caption = "New row"
        Me.AddItem.Glyph = ImageResources.GetBitmap303()
        Me.AddItem.Id = 14
        Me.AddItem.Name = "AddItem"
        Me.AddItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        AddTitleItem.Text = "New row"
        AddTextItem.LeftIndent = 6
        AddTextItem.Text = "Πρόσθεση νέας ή επεξεργασία κατραχώρησης"
        AddSuperToolTip.Items.Add(AddTitleItem)
        AddSuperToolTip.Items.Add(AddTextItem)
        Me.AddItem.SuperTip = AddSuperToolTip
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("Save")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        SaveTitleItem.Text = "Save"
        SaveTextItem.LeftIndent = 6
        SaveTextItem.Text = "Έγγραφο Πώλησης"
        SaveSuperToolTip.Items.Add(SaveTitleItem)
        SaveSuperToolTip.Items.Add(SaveTextItem)
        Me.SaveItem.SuperTip = SaveSuperToolTip
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Delete row"
        Me.DeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.DeleteItem.Id = 4
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        DeleteTitleItem.Text = "Delete"
        DeleteTextItem.LeftIndent = 6
        DeleteTextItem.Text = "Διαγραφή των επιλεγμένων γραμμών"
        DeleteSuperToolTip.Items.Add(DeleteTitleItem)
        DeleteSuperToolTip.Items.Add(DeleteTextItem)
        Me.DeleteItem.SuperTip = DeleteSuperToolTip
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Tools"
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.Text = "Tools"
        Me.HiddenBar.Visible = False
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(494, 53)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 493)
        Me.BottomDockControl.Size = New System.Drawing.Size(494, 27)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 53)
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 440)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(494, 53)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 440)
        '
        'ToggleItem
        '
        Me.ToggleItem.Caption = "New line"
        Me.ToggleItem.Id = 1
        Me.ToggleItem.Name = "ToggleItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Print preview"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveHintItem
        '
        Me.SaveHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SaveHintItem.Glyph = ImageResources.GetBitmap49()
        Me.SaveHintItem.Id = 9
        Me.SaveHintItem.Name = "SaveHintItem"
        Me.SaveHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        SaveHintTitleItem.Text = "Customize"
        SaveHintTextItem.Appearance.Image = ImageResources.GetBitmap48()
        SaveHintTextItem.Appearance.Options.UseImage = True
        SaveHintTextItem.Image = ImageResources.GetBitmap48()
        SaveHintTextItem.LeftIndent = 6
        SaveHintTextItem.Text = "Εμφανίζει τα διαθέσιμα πεδία και επιτρέπει την προσαρμογή της προβολής της στήλης" &
        " που απαιτούνται στο παράδειγμα."
        SaveHintKeyTitleItem.LeftIndent = 6
        SaveHintKeyTitleItem.Text = "<b>F9</b> key button"
        SaveHintSuperToolTip.Items.Add(SaveHintTitleItem)
        SaveHintSuperToolTip.Items.Add(SaveHintTextItem)
        SaveHintSuperToolTip.Items.Add(SaveHintSeparatorItem)
        SaveHintSuperToolTip.Items.Add(SaveHintKeyTitleItem)
        Me.SaveHintItem.SuperTip = SaveHintSuperToolTip
        Me.SaveHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'EditHintItem
        '
        Me.EditHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.EditHintItem.Glyph = ImageResources.GetBitmap49()
        Me.EditHintItem.Id = 9
        Me.EditHintItem.Name = "EditHintItem"
        Me.EditHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        EditHintTitleItem.Text = "Customize"
        EditHintTextItem.Appearance.Image = ImageResources.GetBitmap48()
        EditHintTextItem.Appearance.Options.UseImage = True
        EditHintTextItem.Image = ImageResources.GetBitmap48()
        EditHintTextItem.LeftIndent = 6
        EditHintTextItem.Text = "Εμφανίζει τα διαθέσιμα πεδία και επιτρέπει την προσαρμογή της προβολής της στήλης" &
        " που απαιτούνται στο παράδειγμα."
        EditHintKeyTitleItem.LeftIndent = 6
        EditHintKeyTitleItem.Text = "<b>F9</b> key button"
        EditHintSuperToolTip.Items.Add(EditHintTitleItem)
        EditHintSuperToolTip.Items.Add(EditHintTextItem)
        EditHintSuperToolTip.Items.Add(EditHintSeparatorItem)
        EditHintSuperToolTip.Items.Add(EditHintKeyTitleItem)
        Me.EditHintItem.SuperTip = EditHintSuperToolTip
        Me.EditHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DeleteHintItem
        '
        Me.DeleteHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.DeleteHintItem.Glyph = ImageResources.GetBitmap49()
        Me.DeleteHintItem.Id = 9
        Me.DeleteHintItem.Name = "DeleteHintItem"
        Me.DeleteHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        DeleteHintTitleItem.Text = "Customize"
        DeleteHintTextItem.Appearance.Image = ImageResources.GetBitmap48()
        DeleteHintTextItem.Appearance.Options.UseImage = True
        DeleteHintTextItem.Image = ImageResources.GetBitmap48()
        DeleteHintTextItem.LeftIndent = 6
        DeleteHintTextItem.Text = "Εμφανίζει τα διαθέσιμα πεδία και επιτρέπει την προσαρμογή της προβολής της στήλης" &
        " που απαιτούνται στο παράδειγμα."
        DeleteHintKeyTitleItem.LeftIndent = 6
        DeleteHintKeyTitleItem.Text = "<b>F9</b> key button"
        DeleteHintSuperToolTip.Items.Add(DeleteHintTitleItem)
        DeleteHintSuperToolTip.Items.Add(DeleteHintTextItem)
        DeleteHintSuperToolTip.Items.Add(DeleteHintSeparatorItem)
        DeleteHintSuperToolTip.Items.Add(DeleteHintKeyTitleItem)
        Me.DeleteHintItem.SuperTip = DeleteHintSuperToolTip
        Me.DeleteHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 53)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(494, 440)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.ContextMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddMenuItem.Name = "AddMenuItem"
        Me.AddMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddMenuItem.Text = "New row"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = "Delete row"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = TranslationModule.Translate("Save")
        '
        'ContextMenuSeparator
        '
        Me.ContextMenuSeparator.Name = "ContextMenuSeparator"
        Me.ContextMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "Select all"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "Clear selection"
        '
        'DataView
        '
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.ColumnPanelRowHeight = 45
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.Name = "DataView"
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'ProductDiscountForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ProductDiscountForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Απαλοιφή"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SaveHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents EditHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DeleteHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
End Class
