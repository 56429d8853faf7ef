<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm43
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm43))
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
      Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
      Me.MainBar = New DevExpress.XtraBars.Bar()
      Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
      Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
      Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
      Me.PreviewItem = New DevExpress.XtraBars.BarButtonItem()
      Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
      Me.HelpItem = New DevExpress.XtraBars.BarButtonItem()
      Me.StatusBar = New DevExpress.XtraBars.Bar()
      Me.AddNewRowItem = New DevExpress.XtraBars.BarButtonItem()
      Me.SaveRowItem = New DevExpress.XtraBars.BarButtonItem()
      Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
      Me.TopDock = New DevExpress.XtraBars.BarDockControl()
      Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
      Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
      Me.RightDock = New DevExpress.XtraBars.BarDockControl()
      Me.PinItem = New DevExpress.XtraBars.BarCheckItem()
      Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
      Me.MessageItem = New DevExpress.XtraBars.BarStaticItem()
      Me.FilterHintItem = New DevExpress.XtraBars.BarStaticItem()
      Me.SortHintItem = New DevExpress.XtraBars.BarStaticItem()
      Me.GridControl = New DevExpress.XtraGrid.GridControl()
      Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
      Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
      Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
      CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.GridContextMenu.SuspendLayout()
      CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'BarManager
      '
      Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
      Me.BarManager.DockControls.Add(Me.TopDock)
      Me.BarManager.DockControls.Add(Me.BottomDock)
      Me.BarManager.DockControls.Add(Me.LeftDock)
      Me.BarManager.DockControls.Add(Me.RightDock)
      Me.BarManager.Form = Me
      Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PinItem, Me.RefreshItem, Me.FindPanelItem, Me.PrintItem, Me.ReloadItem, Me.AutoFilterItem, Me.HintItem, Me.SaveRowItem, Me.PreviewItem, Me.AddNewRowItem, Me.HelpItem})
      Me.BarManager.MainMenu = Me.MainBar
      Me.BarManager.MaxItemId = 16
      Me.BarManager.StatusBar = Me.StatusBar
      '
      'MainBar
      '
      Me.MainBar.BarName = "Tools"
      Me.MainBar.DockCol = 0
      Me.MainBar.DockRow = 0
      Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
      Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem)})
      Me.MainBar.OptionsBar.AllowQuickCustomization = False
      Me.MainBar.OptionsBar.DrawDragBorder = False
      Me.MainBar.OptionsBar.MultiLine = True
      Me.MainBar.OptionsBar.UseWholeRow = True
      Me.MainBar.Text = "Tools"
      '
      'ReloadItem
      '
      Me.ReloadItem.Caption = "Ricerca persone Offline"
      Me.ReloadItem.Id = 7
      Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
      Me.ReloadItem.Name = "ReloadItem"
      Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'FindPanelItem
      '
      Me.FindPanelItem.AllowRightClickInMenu = False
      Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
      Me.FindPanelItem.Id = 5
      Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
      Me.FindPanelItem.Name = "FindPanelItem"
      Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'AutoFilterItem
      '
      Me.AutoFilterItem.Caption = "Mostra righe filtro"
      Me.AutoFilterItem.Id = 8
      Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
      Me.AutoFilterItem.Name = "AutoFilterItem"
      Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'PreviewItem
      '
      Me.PreviewItem.Caption = "Stampa"
      Me.PreviewItem.Id = 12
      Me.PreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
      Me.PreviewItem.Name = "PreviewItem"
      Me.PreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'HintItem
      '
      Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
      Me.HintItem.Id = 9
      Me.HintItem.ImageOptions.Image = ImageResources.GetBitmap49()
      Me.HintItem.Name = "HintItem"
      Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
      ToolTipItem1.LeftIndent = 6
      ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
      ToolTipTitleItem2.LeftIndent = 6
      ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
      SuperToolTip1.Items.Add(ToolTipTitleItem1)
      SuperToolTip1.Items.Add(ToolTipItem1)
      SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
      SuperToolTip1.Items.Add(ToolTipTitleItem2)
      Me.HintItem.SuperTip = SuperToolTip1
      '
      'HelpItem
      '
      Me.HelpItem.Caption = "Scarica tutto"
      Me.HelpItem.Id = 15
      Me.HelpItem.ImageOptions.Image = ImageResources.GetBitmap632()
      Me.HelpItem.Name = "HelpItem"
      Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      Me.HelpItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      '
      'StatusBar
      '
      Me.StatusBar.BarName = "StatusBar"
      Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
      Me.StatusBar.DockCol = 0
      Me.StatusBar.DockRow = 0
      Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
      Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddNewRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem)})
      Me.StatusBar.OptionsBar.AllowQuickCustomization = False
      Me.StatusBar.OptionsBar.DrawDragBorder = False
      Me.StatusBar.OptionsBar.UseWholeRow = True
      Me.StatusBar.Text = "StatusBar"
      '
      'AddNewRowItem
      '
      Me.AddNewRowItem.Caption = "Nuova riga"
      Me.AddNewRowItem.Id = 14
      Me.AddNewRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
      Me.AddNewRowItem.Name = "AddNewRowItem"
      Me.AddNewRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem3.Text = "Abort"
      ToolTipItem2.LeftIndent = 6
      ToolTipItem2.Text = "Annulla modifiche corrente"
      SuperToolTip2.Items.Add(ToolTipTitleItem3)
      SuperToolTip2.Items.Add(ToolTipItem2)
      Me.AddNewRowItem.SuperTip = SuperToolTip2
      '
      'SaveRowItem
      '
      Me.SaveRowItem.Caption = "Stampa1"
      Me.SaveRowItem.Id = 11
      Me.SaveRowItem.ImageOptions.Image = ImageResources.LoadBitmap094()
      Me.SaveRowItem.Name = "SaveRowItem"
      Me.SaveRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem4.Text = "CTRL+P"
      ToolTipItem3.LeftIndent = 6
      ToolTipItem3.Text = "(CTRL+P)"
      SuperToolTip3.Items.Add(ToolTipTitleItem4)
      SuperToolTip3.Items.Add(ToolTipItem3)
      Me.SaveRowItem.SuperTip = SuperToolTip3
      '
      'RefreshItem
      '
      Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144024499)
      Me.RefreshItem.Id = 4
      Me.RefreshItem.ImageOptions.Image = ImageResources.BitmapResource008()
      Me.RefreshItem.Name = "RefreshItem"
      Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
      ToolTipItem4.LeftIndent = 6
      ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
      SuperToolTip4.Items.Add(ToolTipTitleItem5)
      SuperToolTip4.Items.Add(ToolTipItem4)
      Me.RefreshItem.SuperTip = SuperToolTip4
      '
      'TopDock
      '
      Me.TopDock.CausesValidation = False
      Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
      Me.TopDock.Location = New System.Drawing.Point(0, 0)
      Me.TopDock.Manager = Me.BarManager
      Me.TopDock.Size = New System.Drawing.Size(574, 24)
      '
      'BottomDock
      '
      Me.BottomDock.CausesValidation = False
      Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.BottomDock.Location = New System.Drawing.Point(0, 494)
      Me.BottomDock.Manager = Me.BarManager
      Me.BottomDock.Size = New System.Drawing.Size(574, 26)
      '
      'LeftDock
      '
      Me.LeftDock.CausesValidation = False
      Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
      Me.LeftDock.Location = New System.Drawing.Point(0, 24)
      Me.LeftDock.Manager = Me.BarManager
      Me.LeftDock.Size = New System.Drawing.Size(0, 470)
      '
      'RightDock
      '
      Me.RightDock.CausesValidation = False
      Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
      Me.RightDock.Location = New System.Drawing.Point(574, 24)
      Me.RightDock.Manager = Me.BarManager
      Me.RightDock.Size = New System.Drawing.Size(0, 470)
      '
      'PinItem
      '
      Me.PinItem.Caption = "BarStaticItem4"
      Me.PinItem.Id = 1
      Me.PinItem.Name = "PinItem"
      '
      'PrintItem
      '
      Me.PrintItem.Caption = "Stampa"
      Me.PrintItem.Id = 6
      Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
      Me.PrintItem.Name = "PrintItem"
      Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'MessageItem
      '
      Me.MessageItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
      Me.MessageItem.Id = 9
      Me.MessageItem.ImageOptions.Image = ImageResources.GetBitmap49()
      Me.MessageItem.Name = "MessageItem"
      Me.MessageItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
      ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
      ToolTipItem5.Appearance.Options.UseImage = True
      ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
      ToolTipItem5.LeftIndent = 6
      ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
      ToolTipTitleItem7.LeftIndent = 6
      ToolTipTitleItem7.Text = "Alt+Del"
      SuperToolTip5.Items.Add(ToolTipTitleItem6)
      SuperToolTip5.Items.Add(ToolTipItem5)
      SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
      SuperToolTip5.Items.Add(ToolTipTitleItem7)
      Me.MessageItem.SuperTip = SuperToolTip5
      '
      'FilterHintItem
      '
      Me.FilterHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
      Me.FilterHintItem.Id = 9
      Me.FilterHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
      Me.FilterHintItem.Name = "FilterHintItem"
      Me.FilterHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
      ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
      ToolTipItem6.Appearance.Options.UseImage = True
      ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
      ToolTipItem6.LeftIndent = 6
      ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
      ToolTipTitleItem9.LeftIndent = 6
      ToolTipTitleItem9.Text = "Alt+Del"
      SuperToolTip6.Items.Add(ToolTipTitleItem8)
      SuperToolTip6.Items.Add(ToolTipItem6)
      SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
      SuperToolTip6.Items.Add(ToolTipTitleItem9)
      Me.FilterHintItem.SuperTip = SuperToolTip6
      '
      'SortHintItem
      '
      Me.SortHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
      Me.SortHintItem.Id = 9
      Me.SortHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
      Me.SortHintItem.Name = "SortHintItem"
      Me.SortHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
      ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
      ToolTipItem7.Appearance.Options.UseImage = True
      ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
      ToolTipItem7.LeftIndent = 6
      ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
      ToolTipTitleItem11.LeftIndent = 6
      ToolTipTitleItem11.Text = "Alt+Del"
      SuperToolTip7.Items.Add(ToolTipTitleItem10)
      SuperToolTip7.Items.Add(ToolTipItem7)
      SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
      SuperToolTip7.Items.Add(ToolTipTitleItem11)
      Me.SortHintItem.SuperTip = SuperToolTip7
      '
      'GridControl
      '
      Me.GridControl.ContextMenuStrip = Me.GridContextMenu
      Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
      Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
      Me.GridControl.Location = New System.Drawing.Point(0, 24)
      Me.GridControl.MainView = Me.GridView
      Me.GridControl.Name = "GridControl"
      Me.GridControl.Size = New System.Drawing.Size(574, 470)
      Me.GridControl.TabIndex = 4
      Me.GridControl.UseEmbeddedNavigator = True
      Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
      '
      'GridContextMenu
      '
      Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.ReloadMenuItem, Me.SaveMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
      Me.GridContextMenu.Name = "GridContextMenu"
      Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
      '
      'AddMenuItem
      '
      Me.AddMenuItem.Image = ImageResources.GetBitmap303()
      Me.AddMenuItem.Name = "AddMenuItem"
      Me.AddMenuItem.Size = New System.Drawing.Size(172, 22)
      Me.AddMenuItem.Text = "Nuova riga"
      '
      'ReloadMenuItem
      '
      Me.ReloadMenuItem.Image = ImageResources.BitmapResource008()
      Me.ReloadMenuItem.Name = "ReloadMenuItem"
      Me.ReloadMenuItem.Size = New System.Drawing.Size(172, 22)
      Me.ReloadMenuItem.Text = CallerVerifier.GetString2(-1144024499)
      '
      'SaveMenuItem
      '
      Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
      Me.SaveMenuItem.Name = "SaveMenuItem"
      Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
      Me.SaveMenuItem.Text = "Stampa1"
      '
      'MenuSeparator
      '
      Me.MenuSeparator.Name = "MenuSeparator"
      Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
      '
      'SelectAllMenuItem
      '
      Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
      Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
      Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
      Me.SelectAllMenuItem.Text = "Seleziona tutto"
      '
      'ClearSelectionMenuItem
      '
      Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
      Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
      Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
      Me.ClearSelectionMenuItem.Text = "Deseconiona tutto"
      '
      'GridView
      '
      Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
      Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
      Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
      Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.GridView.ColumnPanelRowHeight = 45
      Me.GridView.GridControl = Me.GridControl
      Me.GridView.Name = "GridView"
      Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
      Me.GridView.OptionsSelection.MultiSelect = True
      Me.GridView.OptionsView.EnableAppearanceEvenRow = True
      Me.GridView.OptionsView.EnableAppearanceOddRow = True
      Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
      Me.GridView.OptionsView.RowAutoHeight = True
      Me.GridView.OptionsView.ShowGroupPanel = False
      '
      'DataGridForm43
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(574, 520)
      Me.Controls.Add(Me.GridControl)
      Me.Controls.Add(Me.LeftDock)
      Me.Controls.Add(Me.RightDock)
      Me.Controls.Add(Me.BottomDock)
      Me.Controls.Add(Me.TopDock)
      Me.Name = "DataGridForm43"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "DataGridForm43"
      CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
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
  Friend WithEvents PinItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents MessageItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents FilterHintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents SortHintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents SaveRowItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents AddNewRowItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
End Class
