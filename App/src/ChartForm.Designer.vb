<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartForm))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ChartTypeItem = New DevExpress.XtraBars.BarEditItem()
        Me.ChartTypeEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PickerItem = New DevExpress.XtraBars.BarEditItem()
        Me.PickerEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ChartGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Chart = New DevExpress.XtraCharts.ChartControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartTypeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChartGroup.SuspendLayout()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MainMenuBar, Me.StatusBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintItem, Me.PickerItem, Me.RefreshItem, Me.ChartTypeItem, Me.StatusItem})
        Me.BarManager1.MainMenu = Me.MainMenuBar
        Me.BarManager1.MaxItemId = 5
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PickerEditor, Me.ChartTypeEditor})
        Me.BarManager1.StatusBar = Me.StatusBar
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
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        Me.MainMenuBar.Visible = False
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ChartTypeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PickerItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StatusItem
        '
        Me.StatusItem.Id = 4
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "bbt2"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem2.Text = "匯出圖表"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "將結果輸出為考勤表"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.StatusItem.SuperTip = SuperToolTip2
        '
        'ChartTypeItem
        '
        Me.ChartTypeItem.Caption = "Chart Type:"
        Me.ChartTypeItem.Edit = Me.ChartTypeEditor
        Me.ChartTypeItem.EditWidth = 120
        Me.ChartTypeItem.Id = 3
        Me.ChartTypeItem.Name = "bbr5"
        Me.ChartTypeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ChartTypeEditor
        '
        Me.ChartTypeEditor.AutoHeight = False
        Me.ChartTypeEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChartTypeEditor.DropDownRows = 17
        Me.ChartTypeEditor.Name = "RepositoryItemComboBox3"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "退出"
        Me.PrintItem.Id = 0
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "bbt1"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PickerItem
        '
        Me.PickerItem.Caption = "X-Axis:"
        Me.PickerItem.Edit = Me.PickerEditor
        Me.PickerItem.EditWidth = 170
        Me.PickerItem.Id = 1
        Me.PickerItem.Name = "bbr4"
        '
        'PickerEditor
        '
        Me.PickerEditor.AutoHeight = False
        Me.PickerEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PickerEditor.Name = "RepositoryItemComboBox1"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "列印(P)"
        Me.RefreshItem.Id = 2
        Me.RefreshItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.RefreshItem.Name = "BarStaticItem0"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(973, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 593)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(973, 32)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(0, 552)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(973, 41)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 552)
        '
        'ChartGroup
        '
        Me.ChartGroup.Controls.Add(Me.Chart)
        Me.ChartGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartGroup.Location = New System.Drawing.Point(0, 41)
        Me.ChartGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChartGroup.Name = "GroupBox1"
        Me.ChartGroup.Size = New System.Drawing.Size(973, 552)
        Me.ChartGroup.TabIndex = 504
        Me.ChartGroup.Text = "Chart"
        '
        'Chart
        '
        Me.Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart.Location = New System.Drawing.Point(2, 28)
        Me.Chart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Chart.Name = "MainFig"
        Me.Chart.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.Chart.Size = New System.Drawing.Size(969, 522)
        Me.Chart.TabIndex = 0
        '
        'ViewGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 625)
        Me.Controls.Add(Me.ChartGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("ViewGraph.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ViewGraph"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ViewGraph"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTypeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickerEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChartGroup.ResumeLayout(False)
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ChartGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Chart As DevExpress.XtraCharts.ChartControl
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PickerItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents PickerEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ChartTypeItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ChartTypeEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
End Class
