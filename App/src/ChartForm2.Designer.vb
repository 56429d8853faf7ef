Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartForm2
	Inherits DevExpress.XtraEditors.XtraForm

	'Form, bileşen listesini temizlemek için dispose metodunu geçersiz kılar.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows Form Tasarımcısı için gerekli
	Private components As System.ComponentModel.IContainer

	'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
	'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
	'Kod düzenleyicisini kullanarak değiştirmeyin.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartForm2))
		Me.itemManager = New DevExpress.XtraBars.BarManager(Me.components)
		Me.hiddenBar = New DevExpress.XtraBars.Bar()
		Me.menuBar = New DevExpress.XtraBars.Bar()
		Me.statusBar = New DevExpress.XtraBars.Bar()
		Me.statusItem = New DevExpress.XtraBars.BarStaticItem()
		Me.chartTypeItem = New DevExpress.XtraBars.BarEditItem()
		Me.chartTypeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.printItem = New DevExpress.XtraBars.BarButtonItem()
		Me.categoryItem = New DevExpress.XtraBars.BarEditItem()
		Me.categoryEdit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.refreshItem = New DevExpress.XtraBars.BarButtonItem()
		Me.topDock = New DevExpress.XtraBars.BarDockControl()
		Me.bottomDock = New DevExpress.XtraBars.BarDockControl()
		Me.leftDock = New DevExpress.XtraBars.BarDockControl()
		Me.rightDock = New DevExpress.XtraBars.BarDockControl()
		Me.chartGroup = New DevExpress.XtraEditors.GroupControl()
		Me.chart = New DevExpress.XtraCharts.ChartControl()
		CType(Me.itemManager, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chartTypeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.categoryEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chartGroup, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.chartGroup.SuspendLayout()
		CType(Me.chart, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'itemManager
		'
		Me.itemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.hiddenBar, Me.menuBar, Me.statusBar})
		Me.itemManager.DockControls.Add(Me.topDock)
		Me.itemManager.DockControls.Add(Me.bottomDock)
		Me.itemManager.DockControls.Add(Me.leftDock)
		Me.itemManager.DockControls.Add(Me.rightDock)
		Me.itemManager.Form = Me
		Me.itemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.printItem, Me.categoryItem, Me.refreshItem, Me.chartTypeItem, Me.statusItem})
		Me.itemManager.MainMenu = Me.menuBar
		Me.itemManager.MaxItemId = 5
		Me.itemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.categoryEdit, Me.chartTypeEdit})
		Me.itemManager.StatusBar = Me.statusBar
		'
		'hiddenBar
		'
		Me.hiddenBar.BarName = "Araçlar"
		Me.hiddenBar.DockCol = 0
		Me.hiddenBar.DockRow = 1
		Me.hiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.hiddenBar.Text = "Araçlar"
		Me.hiddenBar.Visible = False
		'
		'menuBar
		'
		Me.menuBar.BarName = "Durum Çubuğu"
		Me.menuBar.DockCol = 0
		Me.menuBar.DockRow = 0
		Me.menuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.menuBar.OptionsBar.MultiLine = True
		Me.menuBar.OptionsBar.UseWholeRow = True
		Me.menuBar.Text = "Durum Çubuğu"
		Me.menuBar.Visible = False
		'
		'statusBar
		'
		Me.statusBar.BarName = "Ana Menü"
		Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
		Me.statusBar.DockCol = 0
		Me.statusBar.DockRow = 0
		Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
		Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.statusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.chartTypeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.categoryItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.refreshItem)})
		Me.statusBar.OptionsBar.AllowQuickCustomization = False
		Me.statusBar.OptionsBar.DrawDragBorder = False
		Me.statusBar.OptionsBar.UseWholeRow = True
		Me.statusBar.Text = "Ana Menü"
		'
		'statusItem
		'
		Me.statusItem.Id = 4
		Me.statusItem.ImageOptions.Image = ImageResources.GetBitmap49()
		Me.statusItem.Name = "statusItem"
		Me.statusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem4.Text = "Tedarikçileri Birleştir"
		ToolTipItem4.LeftIndent = 6
		ToolTipItem4.Text = "Bu ekrandan hesap kartı kodlarını birbiri ile değiştirebilirsiniz."
		SuperToolTip1.Items.Add(ToolTipTitleItem4)
		SuperToolTip1.Items.Add(ToolTipItem4)
		Me.statusItem.SuperTip = SuperToolTip1
		'
		'chartTypeItem
		'
		Me.chartTypeItem.Caption = "Görünüm :"
		Me.chartTypeItem.Edit = Me.chartTypeEdit
		Me.chartTypeItem.EditWidth = 120
		Me.chartTypeItem.Id = 3
		Me.chartTypeItem.Name = "chartTypeItem"
		Me.chartTypeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'chartTypeEdit
		'
		Me.chartTypeEdit.AutoHeight = False
		Me.chartTypeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.chartTypeEdit.DropDownRows = 17
		Me.chartTypeEdit.Name = "chartTypeEdit"
		'
		'printItem
		'
		Me.printItem.Caption = "Bostaki Var Listele"
		Me.printItem.Id = 0
		Me.printItem.ImageOptions.Image = ImageResources.LoadBitmap049()
		Me.printItem.Name = "printItem"
		Me.printItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'categoryItem
		'
		Me.categoryItem.Caption = "Çizim Tipi:"
		Me.categoryItem.Edit = Me.categoryEdit
		Me.categoryItem.EditWidth = 170
		Me.categoryItem.Id = 1
		Me.categoryItem.Name = "categoryItem"
		'
		'categoryEdit
		'
		Me.categoryEdit.AutoHeight = False
		Me.categoryEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.categoryEdit.Name = "categoryEdit"
		'
		'refreshItem
		'
		Me.refreshItem.Caption = "Çizimi Yazdır"
		Me.refreshItem.Id = 2
		Me.refreshItem.ImageOptions.Image = ImageResources.BitmapResource038()
		Me.refreshItem.Name = "refreshItem"
		Me.refreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'topDock
		'
		Me.topDock.CausesValidation = False
		Me.topDock.Dock = System.Windows.Forms.DockStyle.Top
		Me.topDock.Location = New System.Drawing.Point(0, 0)
		Me.topDock.Manager = Me.itemManager
		Me.topDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.topDock.Size = New System.Drawing.Size(847, 41)
		'
		'bottomDock
		'
		Me.bottomDock.CausesValidation = False
		Me.bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.bottomDock.Location = New System.Drawing.Point(0, 503)
		Me.bottomDock.Manager = Me.itemManager
		Me.bottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.bottomDock.Size = New System.Drawing.Size(847, 32)
		'
		'leftDock
		'
		Me.leftDock.CausesValidation = False
		Me.leftDock.Dock = System.Windows.Forms.DockStyle.Left
		Me.leftDock.Location = New System.Drawing.Point(0, 41)
		Me.leftDock.Manager = Me.itemManager
		Me.leftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.leftDock.Size = New System.Drawing.Size(0, 462)
		'
		'rightDock
		'
		Me.rightDock.CausesValidation = False
		Me.rightDock.Dock = System.Windows.Forms.DockStyle.Right
		Me.rightDock.Location = New System.Drawing.Point(847, 41)
		Me.rightDock.Manager = Me.itemManager
		Me.rightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.rightDock.Size = New System.Drawing.Size(0, 462)
		'
		'chartGroup
		'
		Me.chartGroup.Controls.Add(Me.chart)
		Me.chartGroup.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chartGroup.Location = New System.Drawing.Point(0, 41)
		Me.chartGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.chartGroup.Name = "chartGroup"
		Me.chartGroup.Size = New System.Drawing.Size(847, 462)
		Me.chartGroup.TabIndex = 504
		Me.chartGroup.Text = "Grafik"
		'
		'chart
		'
		Me.chart.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chart.Location = New System.Drawing.Point(2, 28)
		Me.chart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.chart.Name = "chart"
		Me.chart.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
		Me.chart.Size = New System.Drawing.Size(843, 432)
		Me.chart.TabIndex = 0
		'
		'ChartForm2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(847, 535)
		Me.Controls.Add(Me.chartGroup)
		Me.Controls.Add(Me.leftDock)
		Me.Controls.Add(Me.rightDock)
		Me.Controls.Add(Me.bottomDock)
		Me.Controls.Add(Me.topDock)
		Me.IconOptions.Icon = CType(resources.GetObject("ChartForm2.IconOptions.Icon"), System.Drawing.Icon)
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.Name = "ChartForm2"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ChartForm2"
		CType(Me.itemManager, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chartTypeEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.categoryEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chartGroup, System.ComponentModel.ISupportInitialize).EndInit()
		Me.chartGroup.ResumeLayout(False)
		CType(Me.chart, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents itemManager As BarManager
	Friend WithEvents hiddenBar As Bar
	Friend WithEvents menuBar As Bar
	Friend WithEvents statusBar As Bar
	Friend WithEvents topDock As BarDockControl
	Friend WithEvents bottomDock As BarDockControl
	Friend WithEvents leftDock As BarDockControl
	Friend WithEvents rightDock As BarDockControl
	Friend WithEvents chartGroup As DevExpress.XtraEditors.GroupControl
	Friend WithEvents chart As ChartControl
	Friend WithEvents printItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents categoryItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents categoryEdit As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents refreshItem As BarButtonItem
    Friend WithEvents chartTypeItem As BarEditItem
    Friend WithEvents chartTypeEdit As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents statusItem As BarStaticItem
End Class
