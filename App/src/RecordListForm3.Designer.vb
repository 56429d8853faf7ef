<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordListForm3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordListForm3))
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.tbrManager = New DevExpress.XtraBars.Bar()
        Me.setProperty = New DevExpress.XtraBars.BarSubItem()
        Me.sbiView = New DevExpress.XtraBars.BarSubItem()
        Me.btnCollapseAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandAll = New DevExpress.XtraBars.BarButtonItem()
        Me.stiMultiSelect = New DevExpress.XtraBars.BarCheckItem()
        Me.statusMain = New DevExpress.XtraBars.Bar()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHapus = New DevExpress.XtraBars.BarButtonItem()
        Me.funcMark = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.stiShowMultiSelect = New DevExpress.XtraBars.BarCheckItem()
        Me.stiFind = New DevExpress.XtraBars.BarCheckItem()
        Me.setShowFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.setFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.stiShowGroup = New DevExpress.XtraBars.BarCheckItem()
        Me.btnCustomization = New DevExpress.XtraBars.BarButtonItem()
        Me.setAutoSize = New DevExpress.XtraBars.BarCheckItem()
        Me.barDockingMenu = New DevExpress.XtraBars.Bar()
        Me.barStatusField = New DevExpress.XtraBars.BarStaticItem()
        Me.btnPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSettingWidth = New DevExpress.XtraBars.BarEditItem()
        Me.repoFieldWidth = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnSetting = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockRight = New DevExpress.XtraBars.BarDockControl()
        Me.stiStatusBar = New DevExpress.XtraBars.BarCheckItem()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.ctmGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuGridAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGridEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGridDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.viwMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnRefreshAlt = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoFieldWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmGrid.SuspendLayout()
        CType(Me.viwMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tbrManager, Me.statusMain, Me.funcMark, Me.barDockingMenu})
        Me.barManager.DockControls.Add(Me.barDockTop)
        Me.barManager.DockControls.Add(Me.barDockBottom)
        Me.barManager.DockControls.Add(Me.barDockLeft)
        Me.barManager.DockControls.Add(Me.barDockRight)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.stiStatusBar, Me.stiFind, Me.btnPrintPreview, Me.btnRefresh, Me.setShowFilter, Me.barStatusField, Me.btnCustomization, Me.stiShowGroup, Me.setFilter, Me.btnSettingWidth, Me.btnSetting, Me.setProperty, Me.stiShowMultiSelect, Me.stiMultiSelect, Me.sbiView, Me.btnCollapseAll, Me.btnExpandAll, Me.setAutoSize, Me.btnAdd, Me.btnEdit, Me.btnHapus})
        Me.barManager.MainMenu = Me.tbrManager
        Me.barManager.MaxItemId = 30
        Me.barManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoFieldWidth})
        Me.barManager.StatusBar = Me.statusMain
        '
        'tbrManager
        '
        Me.tbrManager.BarName = "Main Menu"
        Me.tbrManager.DockCol = 0
        Me.tbrManager.DockRow = 0
        Me.tbrManager.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tbrManager.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.setProperty)})
        Me.tbrManager.OptionsBar.AllowQuickCustomization = False
        Me.tbrManager.OptionsBar.DrawDragBorder = False
        Me.tbrManager.OptionsBar.MultiLine = True
        Me.tbrManager.OptionsBar.UseWholeRow = True
        Me.tbrManager.Text = "Main Menu"
        '
        'setProperty
        '
        Me.setProperty.Caption = "Set Property"
        Me.setProperty.Id = 20
        Me.setProperty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbiView), New DevExpress.XtraBars.LinkPersistInfo(Me.stiMultiSelect)})
        Me.setProperty.Name = "setProperty"
        '
        'sbiView
        '
        Me.sbiView.Caption = "View"
        Me.sbiView.Id = 23
        Me.sbiView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCollapseAll), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExpandAll)})
        Me.sbiView.Name = "sbiView"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Caption = "Collapse All"
        Me.btnCollapseAll.Id = 24
        Me.btnCollapseAll.Name = "btnCollapseAll"
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Caption = "Expand All"
        Me.btnExpandAll.Id = 25
        Me.btnExpandAll.Name = "btnExpandAll"
        '
        'stiMultiSelect
        '
        Me.stiMultiSelect.Caption = "Multi Select"
        Me.stiMultiSelect.Checked = True
        Me.stiMultiSelect.Id = 22
        Me.stiMultiSelect.Name = "stiMultiSelect"
        '
        'statusMain
        '
        Me.statusMain.BarName = "Status Bar"
        Me.statusMain.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusMain.DockCol = 0
        Me.statusMain.DockRow = 0
        Me.statusMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAdd), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHapus)})
        Me.statusMain.OptionsBar.AllowQuickCustomization = False
        Me.statusMain.OptionsBar.DrawDragBorder = False
        Me.statusMain.OptionsBar.UseWholeRow = True
        Me.statusMain.Text = "Status Bar"
        '
        'btnAdd
        '
        Me.btnAdd.Caption = "Add Data"
        Me.btnAdd.Glyph = ImageResources.GetBitmap303()
        Me.btnAdd.Id = 27
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnEdit
        '
        Me.btnEdit.Caption = "Edit Data"
        Me.btnEdit.Glyph = ImageResources.BitmapResource024()
        Me.btnEdit.Id = 28
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnHapus
        '
        Me.btnHapus.Caption = "Delete Data"
        Me.btnHapus.Glyph = ImageResources.BitmapResource008()
        Me.btnHapus.Id = 29
        Me.btnHapus.Name = "btnHapus"
        Me.btnHapus.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'funcMark
        '
        Me.funcMark.BarName = "Function Menu"
        Me.funcMark.DockCol = 0
        Me.funcMark.DockRow = 2
        Me.funcMark.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.funcMark.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.stiShowMultiSelect, True), New DevExpress.XtraBars.LinkPersistInfo(Me.stiFind, True), New DevExpress.XtraBars.LinkPersistInfo(Me.setShowFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.setFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.stiShowGroup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCustomization, True), New DevExpress.XtraBars.LinkPersistInfo(Me.setAutoSize)})
        Me.funcMark.Text = "Function Menu"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.Glyph = ImageResources.GetBitmap083()
        Me.btnRefresh.Id = 7
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'stiShowMultiSelect
        '
        Me.stiShowMultiSelect.Caption = TranslationModule.Translate("Show Multi Select")
        Me.stiShowMultiSelect.Checked = True
        Me.stiShowMultiSelect.Glyph = ImageResources.GetBitmap021()
        Me.stiShowMultiSelect.Id = 21
        Me.stiShowMultiSelect.Name = "stiShowMultiSelect"
        Me.stiShowMultiSelect.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'stiFind
        '
        Me.stiFind.AllowRightClickInMenu = False
        Me.stiFind.Caption = "Find"
        Me.stiFind.Glyph = ImageResources.BitmapResource058()
        Me.stiFind.Id = 5
        Me.stiFind.Name = "stiFind"
        Me.stiFind.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'setShowFilter
        '
        Me.setShowFilter.Caption = "Show Filter"
        Me.setShowFilter.Glyph = ImageResources.BitmapResource068()
        Me.setShowFilter.Id = 8
        Me.setShowFilter.Name = "setShowFilter"
        Me.setShowFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'setFilter
        '
        Me.setFilter.Caption = "Change Filter Text"
        Me.setFilter.Glyph = ImageResources.BitmapResource074()
        Me.setFilter.Id = 16
        Me.setFilter.Name = "setFilter"
        Me.setFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'stiShowGroup
        '
        Me.stiShowGroup.Caption = "Show Group"
        Me.stiShowGroup.Glyph = ImageResources.BitmapResource032()
        Me.stiShowGroup.Id = 14
        Me.stiShowGroup.Name = "stiShowGroup"
        Me.stiShowGroup.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCustomization
        '
        Me.btnCustomization.Caption = "View"
        Me.btnCustomization.Glyph = ImageResources.GetBitmap0682()
        Me.btnCustomization.Id = 12
        Me.btnCustomization.Name = "btnCustomization"
        Me.btnCustomization.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'setAutoSize
        '
        Me.setAutoSize.Caption = "Autosize Column"
        Me.setAutoSize.Glyph = ImageResources.GetBitmap0702()
        Me.setAutoSize.Id = 26
        Me.setAutoSize.Name = "setAutoSize"
        Me.setAutoSize.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockingMenu
        '
        Me.barDockingMenu.BarName = "Properties"
        Me.barDockingMenu.DockCol = 0
        Me.barDockingMenu.DockRow = 1
        Me.barDockingMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barDockingMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barStatusField), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSettingWidth), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSetting)})
        Me.barDockingMenu.Text = "Properties"
        '
        'barStatusField
        '
        Me.barStatusField.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.barStatusField.Glyph = ImageResources.GetBitmap49()
        Me.barStatusField.Id = 9
        Me.barStatusField.Name = "barStatusField"
        Me.barStatusField.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.barStatusField.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Caption = "Print Preview..."
        Me.btnPrintPreview.Glyph = ImageResources.LoadBitmap049()
        Me.btnPrintPreview.Id = 6
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSettingWidth
        '
        Me.btnSettingWidth.Caption = "Setting Width"
        Me.btnSettingWidth.Edit = Me.repoFieldWidth
        Me.btnSettingWidth.Id = 17
        Me.btnSettingWidth.Name = "btnSettingWidth"
        Me.btnSettingWidth.Width = 170
        '
        'repoFieldWidth
        '
        Me.repoFieldWidth.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.repoFieldWidth.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.repoFieldWidth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoFieldWidth.Name = "repoFieldWidth"
        Me.repoFieldWidth.ValidateOnEnterKey = True
        '
        'btnSetting
        '
        Me.btnSetting.Caption = "Setting Field"
        Me.btnSetting.Glyph = ImageResources.BitmapResource038()
        Me.btnSetting.Id = 18
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockTop
        '
        Me.barDockTop.CausesValidation = False
        Me.barDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockTop.Size = New System.Drawing.Size(734, 92)
        '
        'barDockBottom
        '
        Me.barDockBottom.CausesValidation = False
        Me.barDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockBottom.Location = New System.Drawing.Point(0, 566)
        Me.barDockBottom.Size = New System.Drawing.Size(734, 27)
        '
        'barDockLeft
        '
        Me.barDockLeft.CausesValidation = False
        Me.barDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockLeft.Location = New System.Drawing.Point(0, 92)
        Me.barDockLeft.Size = New System.Drawing.Size(0, 474)
        '
        'barDockRight
        '
        Me.barDockRight.CausesValidation = False
        Me.barDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockRight.Location = New System.Drawing.Point(734, 92)
        Me.barDockRight.Size = New System.Drawing.Size(0, 474)
        '
        'stiStatusBar
        '
        Me.stiStatusBar.Caption = "Show StatusBar"
        Me.stiStatusBar.Id = 1
        Me.stiStatusBar.Name = "stiStatusBar"
        '
        'grdMain
        '
        Me.grdMain.ContextMenuStrip = Me.ctmGrid
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdMain.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdMain.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdMain.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdMain.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdMain.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdMain.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdMain.Location = New System.Drawing.Point(0, 92)
        Me.grdMain.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.grdMain.MainView = Me.viwMain
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(734, 474)
        Me.grdMain.TabIndex = 4
        Me.grdMain.UseEmbeddedNavigator = True
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viwMain})
        '
        'ctmGrid
        '
        Me.ctmGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGridAdd, Me.mnuGridEdit, Me.mnuGridDel})
        Me.ctmGrid.Name = "ctmGrid"
        Me.ctmGrid.Size = New System.Drawing.Size(141, 70)
        '
        'mnuGridAdd
        '
        Me.mnuGridAdd.Image = ImageResources.GetBitmap303()
        Me.mnuGridAdd.Name = "mnuGridAdd"
        Me.mnuGridAdd.Size = New System.Drawing.Size(140, 22)
        Me.mnuGridAdd.Text = "Add Data"
        '
        'mnuGridEdit
        '
        Me.mnuGridEdit.Image = ImageResources.BitmapResource024()
        Me.mnuGridEdit.Name = "mnuGridEdit"
        Me.mnuGridEdit.Size = New System.Drawing.Size(140, 22)
        Me.mnuGridEdit.Text = "Edit Data"
        '
        'mnuGridDel
        '
        Me.mnuGridDel.Image = ImageResources.BitmapResource008()
        Me.mnuGridDel.Name = "mnuGridDel"
        Me.mnuGridDel.Size = New System.Drawing.Size(140, 22)
        Me.mnuGridDel.Text = "Delete Data"
        '
        'viwMain
        '
        Me.viwMain.GridControl = Me.grdMain
        Me.viwMain.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.viwMain.IndicatorWidth = 45
        Me.viwMain.Name = "viwMain"
        Me.viwMain.OptionsBehavior.AllowIncrementalSearch = True
        Me.viwMain.OptionsBehavior.Editable = False
        Me.viwMain.OptionsBehavior.ReadOnly = True
        Me.viwMain.OptionsCustomization.AllowRowSizing = True
        Me.viwMain.OptionsFind.AlwaysVisible = True
        Me.viwMain.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.viwMain.OptionsSelection.MultiSelect = True
        Me.viwMain.OptionsView.ColumnAutoWidth = False
        Me.viwMain.OptionsView.EnableAppearanceEvenRow = True
        Me.viwMain.OptionsView.EnableAppearanceOddRow = True
        Me.viwMain.OptionsView.RowAutoHeight = True
        Me.viwMain.OptionsView.ShowAutoFilterRow = True
        '
        'btnRefreshAlt
        '
        Me.btnRefreshAlt.Caption = "Refresh"
        Me.btnRefreshAlt.Glyph = ImageResources.GetBitmap083()
        Me.btnRefreshAlt.Id = 7
        Me.btnRefreshAlt.Name = "btnRefreshAlt"
        Me.btnRefreshAlt.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordListForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 593)
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.barDockLeft)
        Me.Controls.Add(Me.barDockRight)
        Me.Controls.Add(Me.barDockBottom)
        Me.Controls.Add(Me.barDockTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detail Data"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoFieldWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmGrid.ResumeLayout(False)
        CType(Me.viwMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents tbrManager As DevExpress.XtraBars.Bar
    Friend WithEvents btnPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents stiFind As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents setShowFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barStatusField As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents statusMain As DevExpress.XtraBars.Bar
    Friend WithEvents barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents stiStatusBar As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents funcMark As DevExpress.XtraBars.Bar
    Friend WithEvents btnCustomization As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents viwMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnRefreshAlt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents stiShowGroup As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents setFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSettingWidth As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repoFieldWidth As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnSetting As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents setProperty As DevExpress.XtraBars.BarSubItem
    Friend WithEvents stiShowMultiSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents sbiView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnCollapseAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents stiMultiSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents setAutoSize As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barDockingMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHapus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ctmGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuGridAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGridEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGridDel As System.Windows.Forms.ToolStripMenuItem
End Class
