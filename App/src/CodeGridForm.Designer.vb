<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CodeGridForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeGridForm))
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
        Me.HintItemTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DockTop = New DevExpress.XtraBars.BarDockControl()
        Me.DockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.DockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.DockRight = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintItemOne = New DevExpress.XtraBars.BarStaticItem()
        Me.HintItemThree = New DevExpress.XtraBars.BarStaticItem()
        Me.HintItemFour = New DevExpress.XtraBars.BarStaticItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FindMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AutoFilterMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.DockTop)
        Me.BarManager.DockControls.Add(Me.DockBottom)
        Me.BarManager.DockControls.Add(Me.DockLeft)
        Me.BarManager.DockControls.Add(Me.DockRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintItem, Me.ReloadItem, Me.AutoFilterItem, Me.HintItemTwo, Me.SaveItem, Me.PreviewItem, Me.AddItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 17
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HintItemTwo)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Cerca"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Trova"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Filtra"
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
        'HintItemTwo
        '
        Me.HintItemTwo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItemTwo.Id = 9
        Me.HintItemTwo.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintItemTwo.Name = "HintItemTwo"
        Me.HintItemTwo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Aggiungi/Modifica/Duplica record (F5)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem11.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Righe e colonne posso essere inserire,nascoste,spostate e riordinate"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.HintItemTwo.SuperTip = SuperToolTip1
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
        Me.AddItem.Caption = "Aggiungi"
        Me.AddItem.Id = 14
        Me.AddItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddItem.Name = "AddItem"
        Me.AddItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Salva"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Elimina riga"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = ""
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'DockTop
        '
        Me.DockTop.CausesValidation = False
        Me.DockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockTop.Location = New System.Drawing.Point(0, 0)
        Me.DockTop.Manager = Me.BarManager
        Me.DockTop.Size = New System.Drawing.Size(559, 24)
        '
        'DockBottom
        '
        Me.DockBottom.CausesValidation = False
        Me.DockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockBottom.Location = New System.Drawing.Point(0, 494)
        Me.DockBottom.Manager = Me.BarManager
        Me.DockBottom.Size = New System.Drawing.Size(559, 26)
        '
        'DockLeft
        '
        Me.DockLeft.CausesValidation = False
        Me.DockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockLeft.Location = New System.Drawing.Point(0, 24)
        Me.DockLeft.Manager = Me.BarManager
        Me.DockLeft.Size = New System.Drawing.Size(0, 470)
        '
        'DockRight
        '
        Me.DockRight.CausesValidation = False
        Me.DockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockRight.Location = New System.Drawing.Point(559, 24)
        Me.DockRight.Manager = Me.BarManager
        Me.DockRight.Size = New System.Drawing.Size(0, 470)
        '
        'ToggleCheckItem
        '
        Me.ToggleCheckItem.Caption = "Esporta"
        Me.ToggleCheckItem.Id = 1
        Me.ToggleCheckItem.Name = "ToggleCheckItem"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Stampa"
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintItemOne
        '
        Me.HintItemOne.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItemOne.Id = 9
        Me.HintItemOne.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintItemOne.Name = "HintItemOne"
        Me.HintItemOne.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Totale righe:"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.HintItemOne.SuperTip = SuperToolTip5
        '
        'HintItemThree
        '
        Me.HintItemThree.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItemThree.Id = 9
        Me.HintItemThree.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintItemThree.Name = "HintItemThree"
        Me.HintItemThree.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Totale righe:"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.HintItemThree.SuperTip = SuperToolTip6
        '
        'HintItemFour
        '
        Me.HintItemFour.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItemFour.Id = 9
        Me.HintItemFour.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintItemFour.Name = "HintItemFour"
        Me.HintItemFour.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Totale righe:"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem9.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.HintItemFour.SuperTip = SuperToolTip7
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridContextMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 24)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(559, 470)
        Me.Grid.TabIndex = 4
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindMenu, Me.PrintMenu, Me.DeleteMenu, Me.MenuSeparator, Me.AutoFilterMenu, Me.ClearSelectionMenu})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'FindMenu
        '
        Me.FindMenu.Image = ImageResources.GetBitmap303()
        Me.FindMenu.Name = "FindMenu"
        Me.FindMenu.Size = New System.Drawing.Size(172, 22)
        Me.FindMenu.Text = "Aggiungi"
        '
        'PrintMenu
        '
        Me.PrintMenu.Image = ImageResources.BitmapResource008()
        Me.PrintMenu.Name = "PrintMenu"
        Me.PrintMenu.Size = New System.Drawing.Size(172, 22)
        Me.PrintMenu.Text = "Elimina riga"
        '
        'DeleteMenu
        '
        Me.DeleteMenu.Image = ImageResources.LoadBitmap094()
        Me.DeleteMenu.Name = "DeleteMenu"
        Me.DeleteMenu.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenu.Text = "Salva"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'AutoFilterMenu
        '
        Me.AutoFilterMenu.Image = ImageResources.GetBitmap085()
        Me.AutoFilterMenu.Name = "AutoFilterMenu"
        Me.AutoFilterMenu.Size = New System.Drawing.Size(172, 22)
        Me.AutoFilterMenu.Text = "Seleziona tutti"
        '
        'ClearSelectionMenu
        '
        Me.ClearSelectionMenu.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenu.Name = "ClearSelectionMenu"
        Me.ClearSelectionMenu.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenu.Text = "Deseleziona tutti"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 45
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'CodeGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 520)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.DockLeft)
        Me.Controls.Add(Me.DockRight)
        Me.Controls.Add(Me.DockBottom)
        Me.Controls.Add(Me.DockTop)
        Me.IconOptions.Icon = CType(resources.GetObject("CodeGridForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "CodeGridForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riepilogo ordini"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToggleCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HintItemOne As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItemTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItemThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItemFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoFilterMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
End Class
