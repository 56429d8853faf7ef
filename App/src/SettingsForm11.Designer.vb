<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class SettingsForm11
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm11))
        Me.Manager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.FileMenu = New DevExpress.XtraBars.BarSubItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.Tabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTab = New DevExpress.XtraTab.XtraTabPage()
        Me.LookupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PageLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PageLookupView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailGrid = New DevExpress.XtraGrid.GridControl()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs.SuspendLayout()
        Me.MainTab.SuspendLayout()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemsGroup.SuspendLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageLookupView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailGroup.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Manager
        '
        Me.Manager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.MenuBar, Me.StatusBar})
        Me.Manager.DockControls.Add(Me.TopDock)
        Me.Manager.DockControls.Add(Me.BottomDock)
        Me.Manager.DockControls.Add(Me.LeftDock)
        Me.Manager.DockControls.Add(Me.RightDock)
        Me.Manager.Form = Me
        Me.Manager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OpenItem, Me.SaveItem, Me.FileMenu})
        Me.Manager.MainMenu = Me.MenuBar
        Me.Manager.MaxItemId = 5
        Me.Manager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Tools"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 1
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.Text = "Tools"
        Me.MainBar.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenu)})
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        '
        'FileMenu
        '
        Me.FileMenu.Caption = "Форма"
        Me.FileMenu.Id = 2
        Me.FileMenu.Name = "FileMenu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "Сохранить"
        Me.OpenItem.Glyph = ImageResources.BitmapResource011
        Me.OpenItem.Id = 0
        Me.OpenItem.Name = "OpenItem"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Обновить"
        Me.SaveItem.Glyph = ImageResources.BitmapResource083
        Me.SaveItem.Id = 1
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(764, 51)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 523)
        Me.BottomDock.Size = New System.Drawing.Size(764, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 51)
        Me.LeftDock.Size = New System.Drawing.Size(0, 472)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(764, 51)
        Me.RightDock.Size = New System.Drawing.Size(0, 472)
        '
        'Tabs
        '
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.Location = New System.Drawing.Point(0, 51)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedTabPage = Me.MainTab
        Me.Tabs.Size = New System.Drawing.Size(764, 472)
        Me.Tabs.TabIndex = 4
        Me.Tabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTab})
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.DetailGroup)
        Me.MainTab.Controls.Add(Me.LookupLabel)
        Me.MainTab.Controls.Add(Me.ItemsGroup)
        Me.MainTab.Controls.Add(Me.PageLookup)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.Size = New System.Drawing.Size(758, 444)
        Me.MainTab.Text = "Расчетные счета"
        '
        'LookupLabel
        '
        Me.LookupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LookupLabel.Location = New System.Drawing.Point(11, 348)
        Me.LookupLabel.Name = "LookupLabel"
        Me.LookupLabel.Size = New System.Drawing.Size(55, 13)
        Me.LookupLabel.TabIndex = 282
        Me.LookupLabel.Text = "Валюта СС*"
        '
        'ItemsGroup
        '
        Me.ItemsGroup.Controls.Add(Me.ItemsGrid)
        Me.ItemsGroup.Location = New System.Drawing.Point(3, 3)
        Me.ItemsGroup.Name = "ItemsGroup"
        Me.ItemsGroup.Size = New System.Drawing.Size(415, 336)
        Me.ItemsGroup.TabIndex = 1
        Me.ItemsGroup.Text = "Отметки"
        '
        'ItemsGrid
        '
        Me.ItemsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemsGrid.Location = New System.Drawing.Point(8, 24)
        Me.ItemsGrid.MainView = Me.ItemsView
        Me.ItemsGrid.Name = "ItemsGrid"
        Me.ItemsGrid.Size = New System.Drawing.Size(402, 307)
        Me.ItemsGrid.TabIndex = 539
        Me.ItemsGrid.UseEmbeddedNavigator = True
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsView})
        '
        'ItemsView
        '
        Me.ItemsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ItemsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ItemsView.ColumnPanelRowHeight = 42
        Me.ItemsView.GridControl = Me.ItemsGrid
        Me.ItemsView.Name = "ItemsView"
        Me.ItemsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemsView.OptionsSelection.MultiSelect = True
        Me.ItemsView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemsView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ItemsView.OptionsView.RowAutoHeight = True
        Me.ItemsView.OptionsView.ShowGroupPanel = False
        '
        'PageLookup
        '
        Me.PageLookup.Location = New System.Drawing.Point(72, 345)
        Me.PageLookup.MenuManager = Me.Manager
        Me.PageLookup.Name = "PageLookup"
        Me.PageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageLookup.Properties.NullText = String.Empty
        Me.PageLookup.Properties.View = Me.PageLookupView
        Me.PageLookup.Size = New System.Drawing.Size(341, 20)
        ToolTipTitleItem6.Text = "Все счета"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.PageLookup.SuperTip = SuperToolTip6
        Me.PageLookup.TabIndex = 281
        '
        'PageLookupView
        '
        Me.PageLookupView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.PageLookupView.Name = "PageLookupView"
        Me.PageLookupView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.PageLookupView.OptionsView.ShowGroupPanel = False
        '
        'DetailGroup
        '
        Me.DetailGroup.Controls.Add(Me.DetailGrid)
        Me.DetailGroup.Location = New System.Drawing.Point(424, 3)
        Me.DetailGroup.Name = "DetailGroup"
        Me.DetailGroup.Size = New System.Drawing.Size(334, 336)
        Me.DetailGroup.TabIndex = 283
        Me.DetailGroup.Text = "Не учитывать"
        '
        'DetailGrid
        '
        Me.DetailGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailGrid.Location = New System.Drawing.Point(8, 24)
        Me.DetailGrid.MainView = Me.DetailView
        Me.DetailGrid.Name = "DetailGrid"
        Me.DetailGrid.Size = New System.Drawing.Size(321, 307)
        Me.DetailGrid.TabIndex = 539
        Me.DetailGrid.UseEmbeddedNavigator = True
        Me.DetailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailView})
        '
        'DetailView
        '
        Me.DetailView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DetailView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailView.ColumnPanelRowHeight = 25
        Me.DetailView.GridControl = Me.DetailGrid
        Me.DetailView.Name = "DetailView"
        Me.DetailView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DetailView.OptionsSelection.MultiSelect = True
        Me.DetailView.OptionsView.EnableAppearanceEvenRow = True
        Me.DetailView.OptionsView.EnableAppearanceOddRow = True
        Me.DetailView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DetailView.OptionsView.RowAutoHeight = True
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'SettingsForm11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 550)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingsForm11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Банки"
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs.ResumeLayout(False)
        Me.MainTab.ResumeLayout(False)
        Me.MainTab.PerformLayout()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemsGroup.ResumeLayout(False)
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageLookupView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailGroup.ResumeLayout(False)
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Manager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Tabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FileMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ItemsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LookupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PageLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
