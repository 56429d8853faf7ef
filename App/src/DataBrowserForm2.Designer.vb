<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataBrowserForm2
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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataBrowserForm2))
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailsItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.ViewCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SummaryItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FooterItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowFormMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDockControl)
        Me.BarManager.DockControls.Add(Me.BottomDockControl)
        Me.BarManager.DockControls.Add(Me.LeftDockControl)
        Me.BarManager.DockControls.Add(Me.RightDockControl)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.DetailsItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem, Me.ShowFormItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 16
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "BarButton6"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "BarCheckItem1"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "BarCheckItem2"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Έξοδος"
        Me.PrintItem.Id = 12
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailsItem
        '
        Me.DetailsItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.DetailsItem.Id = 9
        Me.DetailsItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.DetailsItem.Name = "DetailsItem"
        Me.DetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = ""
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem5)
        SuperToolTip6.Items.Add(ToolTipItem5)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        Me.DetailsItem.SuperTip = SuperToolTip6
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFormItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "BarSubItem1"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem1)
        Me.AddRowItem.SuperTip = SuperToolTip5
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "BarButtonNewSupplier"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = ""
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem11)
        Me.SaveItem.SuperTip = SuperToolTip4
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "DeleteBarButton"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = ""
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem8)
        SuperToolTip3.Items.Add(ToolTipItem12)
        Me.DeleteItem.SuperTip = SuperToolTip3
        '
        'ShowFormItem
        '
        Me.ShowFormItem.Caption = "Ανανέωση"
        Me.ShowFormItem.Id = 15
        Me.ShowFormItem.ImageOptions.Image = ImageResources.ShowFormImage()
        Me.ShowFormItem.Name = "ShowFormItem"
        Me.ShowFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.BarManager
        Me.TopDockControl.Size = New System.Drawing.Size(702, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 494)
        Me.BottomDockControl.Manager = Me.BarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(702, 26)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Manager = Me.BarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 470)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(702, 24)
        Me.RightDockControl.Manager = Me.BarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 470)
        '
        'ViewCheckItem
        '
        Me.ViewCheckItem.Caption = "BarCheckItem3"
        Me.ViewCheckItem.Id = 1
        Me.ViewCheckItem.Name = "ViewCheckItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Έξοδος"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusInfoItem
        '
        Me.StatusInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusInfoItem.Id = 9
        Me.StatusInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusInfoItem.Name = "StatusInfoItem"
        Me.StatusInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem9.Text = ""
        ToolTipItem10.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem10.Appearance.Options.UseImage = True
        ToolTipItem10.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString("ToolTipItem10.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>Λογαριαμός Χρήστη"
        SuperToolTip2.Items.Add(ToolTipTitleItem9)
        SuperToolTip2.Items.Add(ToolTipItem10)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.StatusInfoItem.SuperTip = SuperToolTip2
        '
        'SummaryItem
        '
        Me.SummaryItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SummaryItem.Id = 9
        Me.SummaryItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SummaryItem.Name = "SummaryItem"
        Me.SummaryItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = ""
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "<b>Λογαριαμός Χρήστη"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        Me.SummaryItem.SuperTip = SuperToolTip1
        '
        'FooterItem
        '
        Me.FooterItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FooterItem.Id = 9
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem11.Text = ""
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "<b>Λογαριαμός Χρήστη"
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        SuperToolTip7.Items.Add(ToolTipItem3)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem12)
        Me.FooterItem.SuperTip = SuperToolTip7
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(702, 470)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.RefreshMenuItem, Me.SaveMenuItem, Me.FirstMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondMenuSeparator, Me.ShowFormMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 148)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "AddRowMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddRowMenuItem.Text = "BarSubItem1"
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.BitmapResource008()
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RefreshMenuItem.Text = "DeleteBarButton"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = "BarButtonNewSupplier"
        '
        'FirstMenuSeparator
        '
        Me.FirstMenuSeparator.Name = "FirstMenuSeparator"
        Me.FirstMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "Επιλογή όλων "
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "Ακύρωση επιλογής"
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = "SecondMenuSeparator"
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'ShowFormMenuItem
        '
        Me.ShowFormMenuItem.Image = ImageResources.ShowFormImage()
        Me.ShowFormMenuItem.Name = "ShowFormMenuItem"
        Me.ShowFormMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ShowFormMenuItem.Text = "Ανανέωση"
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
        'DataBrowserForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = "DataBrowserForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Pick List"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ViewCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DetailsItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SummaryItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowFormMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
