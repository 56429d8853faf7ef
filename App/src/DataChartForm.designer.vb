<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataChartForm
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataChartForm))
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenToolBar = New DevExpress.XtraBars.Bar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ChartTypeItem = New DevExpress.XtraBars.BarEditItem()
        Me.ChartTypeCombo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ValueFieldItem = New DevExpress.XtraBars.BarEditItem()
        Me.ValueFieldCombo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ChartGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportChart = New DevExpress.XtraCharts.ChartControl()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartTypeCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueFieldCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChartGroup.SuspendLayout()
        CType(Me.ReportChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenToolBar, Me.MenuBar, Me.StatusBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintButton, Me.ValueFieldItem, Me.RefreshButton, Me.ChartTypeItem, Me.StatusItem})
        Me.ToolbarManager.MainMenu = Me.MenuBar
        Me.ToolbarManager.MaxItemId = 5
        Me.ToolbarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ValueFieldCombo, Me.ChartTypeCombo})
        Me.ToolbarManager.StatusBar = Me.StatusBar
        '
        'HiddenToolBar
        '
        Me.HiddenToolBar.BarName = "Tools"
        Me.HiddenToolBar.DockCol = 0
        Me.HiddenToolBar.DockRow = 1
        Me.HiddenToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenToolBar.Text = "Tools"
        Me.HiddenToolBar.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        Me.MenuBar.Visible = False
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ChartTypeItem), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PrintButton, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ValueFieldItem, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StatusItem
        '
        Me.StatusItem.Id = 4
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1143405477)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.StatusItem.SuperTip = SuperToolTip5
        '
        'ChartTypeItem
        '
        Me.ChartTypeItem.Caption = "Loại HĐ:"
        Me.ChartTypeItem.Edit = Me.ChartTypeCombo
        Me.ChartTypeItem.EditWidth = 120
        Me.ChartTypeItem.Id = 3
        Me.ChartTypeItem.Name = "ChartTypeItem"
        Me.ChartTypeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ChartTypeCombo
        '
        Me.ChartTypeCombo.AutoHeight = False
        Me.ChartTypeCombo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChartTypeCombo.DropDownRows = 17
        Me.ChartTypeCombo.Name = "ChartTypeCombo"
        '
        'PrintButton
        '
        Me.PrintButton.Caption = "In xem trước hóa đơn"
        Me.PrintButton.Id = 0
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ValueFieldItem
        '
        Me.ValueFieldItem.Caption = "Loại ngày:"
        Me.ValueFieldItem.Edit = Me.ValueFieldCombo
        Me.ValueFieldItem.EditWidth = 170
        Me.ValueFieldItem.Id = 1
        Me.ValueFieldItem.Name = "ValueFieldItem"
        '
        'ValueFieldCombo
        '
        Me.ValueFieldCombo.AutoHeight = False
        Me.ValueFieldCombo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueFieldCombo.Name = "ValueFieldCombo"
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = "Xem trước"
        Me.RefreshButton.Id = 2
        Me.RefreshButton.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ToolbarManager
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(973, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 593)
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(973, 32)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(0, 552)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(973, 41)
        Me.RightDock.Manager = Me.ToolbarManager
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 552)
        '
        'ChartGroup
        '
        Me.ChartGroup.Controls.Add(Me.ReportChart)
        Me.ChartGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartGroup.Location = New System.Drawing.Point(0, 41)
        Me.ChartGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChartGroup.Name = "ChartGroup"
        Me.ChartGroup.Size = New System.Drawing.Size(973, 552)
        Me.ChartGroup.TabIndex = 504
        Me.ChartGroup.Text = "Cài đặt in"
        '
        'ReportChart
        '
        Me.ReportChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportChart.Location = New System.Drawing.Point(2, 28)
        Me.ReportChart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReportChart.Name = "ReportChart"
        Me.ReportChart.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ReportChart.Size = New System.Drawing.Size(969, 522)
        Me.ReportChart.TabIndex = 0
        '
        'DataChartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 625)
        Me.Controls.Add(Me.ChartGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DataChartForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DataChartForm"
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTypeCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueFieldCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChartGroup.ResumeLayout(False)
        CType(Me.ReportChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ChartGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportChart As DevExpress.XtraCharts.ChartControl
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ValueFieldItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ValueFieldCombo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ChartTypeItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ChartTypeCombo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
End Class
