<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm14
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm14))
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
        Me.Manager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FooterInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TitleInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HeaderInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Manager
        '
        Me.Manager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.Manager.DockControls.Add(Me.TopDock)
        Me.Manager.DockControls.Add(Me.BottomDock)
        Me.Manager.DockControls.Add(Me.LeftDock)
        Me.Manager.DockControls.Add(Me.RightDock)
        Me.Manager.Form = Me
        Me.Manager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsCheckItem, Me.DeleteButton, Me.FindPanelCheckItem, Me.PrintPreviewButton, Me.RefreshButton, Me.AutoFilterCheckItem, Me.FooterInfoItem, Me.SaveButton, Me.PrintButton, Me.AddRowButton})
        Me.Manager.MainMenu = Me.MainBar
        Me.Manager.MaxItemId = 15
        Me.Manager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterInfoItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = "Hiển thị"
        Me.RefreshButton.Id = 7
        Me.RefreshButton.ImageOptions.Image = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheckItem
        '
        Me.FindPanelCheckItem.AllowRightClickInMenu = False
        Me.FindPanelCheckItem.Caption = "Panel"
        Me.FindPanelCheckItem.Id = 5
        Me.FindPanelCheckItem.ImageOptions.Image = CType(ImageResources.BitmapResource058(), System.Drawing.Image)
        Me.FindPanelCheckItem.Name = "FindPanelCheckItem"
        Me.FindPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterCheckItem
        '
        Me.AutoFilterCheckItem.Caption = "Filtering"
        Me.AutoFilterCheckItem.Id = 8
        Me.AutoFilterCheckItem.ImageOptions.Image = CType(ImageResources.BitmapResource068(), System.Drawing.Image)
        Me.AutoFilterCheckItem.Name = "AutoFilterCheckItem"
        Me.AutoFilterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintButton
        '
        Me.PrintButton.Caption = "Xem in"
        Me.PrintButton.Id = 12
        Me.PrintButton.ImageOptions.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterInfoItem
        '
        Me.FooterInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FooterInfoItem.Id = 9
        Me.FooterInfoItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.FooterInfoItem.Name = "FooterInfoItem"
        Me.FooterInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Filter (Turn on or turn off to filter data)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Enhanced tooltip requires setting the F1 key to ToolTipItem.HotKey to display a " &
    "help topic from the CHM file."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.FooterInfoItem.SuperTip = SuperToolTip1
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 3"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 3"
        '
        'AddRowButton
        '
        Me.AddRowButton.Caption = "Lấy dữ liệu mới"
        Me.AddRowButton.Id = 14
        Me.AddRowButton.ImageOptions.Image = CType(ImageResources.GetBitmap303(), System.Drawing.Image)
        Me.AddRowButton.Name = "AddRowButton"
        Me.AddRowButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Relations"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Master-detail relationship data."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowButton.SuperTip = SuperToolTip2
        '
        'SaveButton
        '
        Me.SaveButton.Caption = "Lưu nhật ký"
        Me.SaveButton.Id = 11
        Me.SaveButton.ImageOptions.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Export data"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Export data to: xlsx, html, mht, pdf, rtf, text or csv format."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveButton.SuperTip = SuperToolTip3
        '
        'DeleteButton
        '
        Me.DeleteButton.Caption = "Clear Data"
        Me.DeleteButton.Id = 4
        Me.DeleteButton.ImageOptions.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Filtering"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "You can filter data by Excel style filter or by filter defined by users in form " &
    "design." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to show or hide the custom filter editor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Try startin" &
    "g a query with: Group By Area, ..."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteButton.SuperTip = SuperToolTip4
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.Manager
        Me.TopDock.Size = New System.Drawing.Size(629, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 494)
        Me.BottomDock.Manager = Me.Manager
        Me.BottomDock.Size = New System.Drawing.Size(629, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.Manager
        Me.LeftDock.Size = New System.Drawing.Size(0, 470)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(629, 24)
        Me.RightDock.Manager = Me.Manager
        Me.RightDock.Size = New System.Drawing.Size(0, 470)
        '
        'OptionsCheckItem
        '
        Me.OptionsCheckItem.Caption = "Chức năng"
        Me.OptionsCheckItem.Id = 1
        Me.OptionsCheckItem.Name = "OptionsCheckItem"
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Caption = "Xem in"
        Me.PrintPreviewButton.Id = 6
        Me.PrintPreviewButton.ImageOptions.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.PrintPreviewButton.Name = "PrintPreviewButton"
        Me.PrintPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TitleInfoItem
        '
        Me.TitleInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TitleInfoItem.Id = 9
        Me.TitleInfoItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.TitleInfoItem.Name = "TitleInfoItem"
        Me.TitleInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Hiển thị các thông tin lọc"
        ToolTipItem5.Appearance.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Enhanced tooltip requires setting the F1 key to ToolTipItem.HotKey to display a " &
    "help topic from the CHM file."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.TitleInfoItem.SuperTip = SuperToolTip5
        '
        'HeaderInfoItem
        '
        Me.HeaderInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HeaderInfoItem.Id = 9
        Me.HeaderInfoItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.HeaderInfoItem.Name = "HeaderInfoItem"
        Me.HeaderInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Hiển thị các thông tin lọc"
        ToolTipItem6.Appearance.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Enhanced tooltip requires setting the F1 key to ToolTipItem.HotKey to display a " &
    "help topic from the CHM file."
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.HeaderInfoItem.SuperTip = SuperToolTip6
        '
        'StatusInfoItem
        '
        Me.StatusInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusInfoItem.Id = 9
        Me.StatusInfoItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.StatusInfoItem.Name = "StatusInfoItem"
        Me.StatusInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Hiển thị các thông tin lọc"
        ToolTipItem7.Appearance.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Enhanced tooltip requires setting the F1 key to ToolTipItem.HotKey to display a " &
    "help topic from the CHM file."
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.StatusInfoItem.SuperTip = SuperToolTip7
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(629, 470)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = CType(ImageResources.GetBitmap303(), System.Drawing.Image)
        Me.AddRowMenuItem.Name = "AddRowMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddRowMenuItem.Text = "Lấy dữ liệu mới"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = "Clear Data"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = "Lưu nhật ký"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = CType(ImageResources.GetBitmap085(), System.Drawing.Image)
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "Dạng xem"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = CType(ImageResources.GetBitmap091(), System.Drawing.Image)
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "Nhả dữ liệu"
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
        'DataGridForm14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm14"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nhật ký chi tiêu"
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Manager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents TitleInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FooterInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HeaderInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents SaveMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparator As ToolStripSeparator
    Friend WithEvents AddRowButton As DevExpress.XtraBars.BarButtonItem
End Class
