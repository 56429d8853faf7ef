Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridReportForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridReportForm2))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.ViewBarSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.btnStandardView = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPreviewView = New DevExpress.XtraBars.BarButtonItem()
        Me.AllowMultiSelectBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar6 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnShowPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.RepoInputCode = New DevExpress.XtraBars.BarEditItem()
        Me.RepoInputCodeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar18 = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFilterBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowAutoFilterRowBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.btnFilterEditor = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.btnCustomization = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFooterBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl_Top = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl_Bottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl_Left = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl_Right = New DevExpress.XtraBars.BarDockControl()
        Me.EnableFilterBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitGridControl1 = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoInputCodeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitGridControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar6, Me.Bar18})
        Me.BarManager1.DockControls.Add(Me.BarDockControl_Top)
        Me.BarManager1.DockControls.Add(Me.BarDockControl_Bottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControl_Left)
        Me.BarManager1.DockControls.Add(Me.BarDockControl_Right)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.EnableFilterBarCheckItem, Me.ShowFilterBarCheckItem, Me.btnShowPreview, Me.btnRefresh, Me.ShowAutoFilterRowBarCheckItem, Me.BarStaticItem1, Me.btnCustomization, Me.ShowGroupPanelBarCheckItem, Me.btnFilterEditor, Me.RepoInputCode, Me.btnExport, Me.BarSubItem1, Me.MultiSelectModeBarCheckItem, Me.AllowMultiSelectBarCheckItem, Me.ViewBarSubItem, Me.btnStandardView, Me.btnPreviewView, Me.ColumnAutoWidthBarCheckItem, Me.ShowFooterBarCheckItem})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 28
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepoInputCodeEdit})
        Me.BarManager1.StatusBar = Me.Bar6
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "BarSubItem1"
        Me.BarSubItem1.Id = 20
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewBarSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AllowMultiSelectBarCheckItem)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'ViewBarSubItem
        '
        Me.ViewBarSubItem.Caption = "View"
        Me.ViewBarSubItem.Id = 23
        Me.ViewBarSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnStandardView), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPreviewView)})
        Me.ViewBarSubItem.Name = "ViewBarSubItem"
        '
        'btnStandardView
        '
        Me.btnStandardView.Caption = "Standard"
        Me.btnStandardView.Id = 24
        Me.btnStandardView.Name = "btnStandardView"
        '
        'btnPreviewView
        '
        Me.btnPreviewView.Caption = "Preview"
        Me.btnPreviewView.Id = 25
        Me.btnPreviewView.Name = "btnPreviewView"
        '
        'AllowMultiSelectBarCheckItem
        '
        Me.AllowMultiSelectBarCheckItem.BindableChecked = True
        Me.AllowMultiSelectBarCheckItem.Caption = "Allow Row Checkbox"
        Me.AllowMultiSelectBarCheckItem.Checked = True
        Me.AllowMultiSelectBarCheckItem.Id = 22
        Me.AllowMultiSelectBarCheckItem.Name = "AllowMultiSelectBarCheckItem"
        '
        'Bar6
        '
        Me.Bar6.BarName = "Lower Menu"
        Me.Bar6.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar6.DockCol = 0
        Me.Bar6.DockRow = 0
        Me.Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.btnShowPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.RepoInputCode, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExport)})
        Me.Bar6.OptionsBar.AllowQuickCustomization = False
        Me.Bar6.OptionsBar.DrawDragBorder = False
        Me.Bar6.OptionsBar.UseWholeRow = True
        Me.Bar6.Text = "Lower Menu"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnShowPreview
        '
        Me.btnShowPreview.Caption = "Print Preview"
        Me.btnShowPreview.Id = 6
        Me.btnShowPreview.ImageOptions.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.btnShowPreview.Name = "btnShowPreview"
        Me.btnShowPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepoInputCode
        '
        Me.RepoInputCode.Caption = "Input Code"
        Me.RepoInputCode.Edit = Me.RepoInputCodeEdit
        Me.RepoInputCode.EditWidth = 170
        Me.RepoInputCode.Id = 17
        Me.RepoInputCode.Name = "RepoInputCode"
        '
        'RepoInputCodeEdit
        '
        Me.RepoInputCodeEdit.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepoInputCodeEdit.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepoInputCodeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepoInputCodeEdit.Name = "RepoInputCodeEdit"
        Me.RepoInputCodeEdit.ValidateOnEnterKey = True
        '
        'btnExport
        '
        Me.btnExport.Caption = "Export"
        Me.btnExport.Id = 18
        Me.btnExport.ImageOptions.Image = CType(ImageResources.BitmapResource038(), System.Drawing.Image)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar18
        '
        Me.Bar18.BarName = "Tools"
        Me.Bar18.DockCol = 0
        Me.Bar18.DockRow = 1
        Me.Bar18.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar18.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeBarCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFilterBarCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowAutoFilterRowBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFilterEditor), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCustomization, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFooterBarCheckItem)})
        Me.Bar18.Text = "Tools"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.Id = 7
        Me.btnRefresh.ImageOptions.Image = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeBarCheckItem
        '
        Me.MultiSelectModeBarCheckItem.BindableChecked = True
        Me.MultiSelectModeBarCheckItem.Caption = "Multi Select"
        Me.MultiSelectModeBarCheckItem.Checked = True
        Me.MultiSelectModeBarCheckItem.Id = 21
        Me.MultiSelectModeBarCheckItem.ImageOptions.Image = CType(ImageResources.GetBitmap021(), System.Drawing.Image)
        Me.MultiSelectModeBarCheckItem.Name = "MultiSelectModeBarCheckItem"
        Me.MultiSelectModeBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFilterBarCheckItem
        '
        Me.ShowFilterBarCheckItem.AllowRightClickInMenu = False
        Me.ShowFilterBarCheckItem.Caption = "Show Search Panel"
        Me.ShowFilterBarCheckItem.Id = 5
        Me.ShowFilterBarCheckItem.ImageOptions.Image = CType(ImageResources.BitmapResource058(), System.Drawing.Image)
        Me.ShowFilterBarCheckItem.Name = "ShowFilterBarCheckItem"
        Me.ShowFilterBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowAutoFilterRowBarCheckItem
        '
        Me.ShowAutoFilterRowBarCheckItem.Caption = "Filter Row"
        Me.ShowAutoFilterRowBarCheckItem.Id = 8
        Me.ShowAutoFilterRowBarCheckItem.ImageOptions.Image = CType(ImageResources.BitmapResource068(), System.Drawing.Image)
        Me.ShowAutoFilterRowBarCheckItem.Name = "ShowAutoFilterRowBarCheckItem"
        Me.ShowAutoFilterRowBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFilterEditor
        '
        Me.btnFilterEditor.Caption = "Filter Input"
        Me.btnFilterEditor.Id = 16
        Me.btnFilterEditor.ImageOptions.Image = CType(ImageResources.BitmapResource074(), System.Drawing.Image)
        Me.btnFilterEditor.Name = "btnFilterEditor"
        Me.btnFilterEditor.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGroupPanelBarCheckItem
        '
        Me.ShowGroupPanelBarCheckItem.Caption = "Show Group Panel"
        Me.ShowGroupPanelBarCheckItem.Id = 14
        Me.ShowGroupPanelBarCheckItem.ImageOptions.Image = CType(ImageResources.BitmapResource032(), System.Drawing.Image)
        Me.ShowGroupPanelBarCheckItem.Name = "ShowGroupPanelBarCheckItem"
        Me.ShowGroupPanelBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCustomization
        '
        Me.btnCustomization.Caption = "View"
        Me.btnCustomization.Id = 12
        Me.btnCustomization.ImageOptions.Image = CType(ImageResources.GetBitmap0682(), System.Drawing.Image)
        Me.btnCustomization.Name = "btnCustomization"
        Me.btnCustomization.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthBarCheckItem
        '
        Me.ColumnAutoWidthBarCheckItem.Caption = "Column Auto Width"
        Me.ColumnAutoWidthBarCheckItem.Id = 26
        Me.ColumnAutoWidthBarCheckItem.ImageOptions.Image = CType(ImageResources.GetBitmap0702(), System.Drawing.Image)
        Me.ColumnAutoWidthBarCheckItem.Name = "ColumnAutoWidthBarCheckItem"
        Me.ColumnAutoWidthBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFooterBarCheckItem
        '
        Me.ShowFooterBarCheckItem.Caption = "Show Footer"
        Me.ShowFooterBarCheckItem.Id = 27
        Me.ShowFooterBarCheckItem.ImageOptions.Image = CType(ImageResources.GetBitmap0062(), System.Drawing.Image)
        Me.ShowFooterBarCheckItem.Name = "ShowFooterBarCheckItem"
        Me.ShowFooterBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl_Top
        '
        Me.BarDockControl_Top.CausesValidation = False
        Me.BarDockControl_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl_Top.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl_Top.Manager = Me.BarManager1
        Me.BarDockControl_Top.Size = New System.Drawing.Size(870, 53)
        '
        'BarDockControl_Bottom
        '
        Me.BarDockControl_Bottom.CausesValidation = False
        Me.BarDockControl_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl_Bottom.Location = New System.Drawing.Point(0, 567)
        Me.BarDockControl_Bottom.Manager = Me.BarManager1
        Me.BarDockControl_Bottom.Size = New System.Drawing.Size(870, 26)
        '
        'BarDockControl_Left
        '
        Me.BarDockControl_Left.CausesValidation = False
        Me.BarDockControl_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl_Left.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControl_Left.Manager = Me.BarManager1
        Me.BarDockControl_Left.Size = New System.Drawing.Size(0, 514)
        '
        'BarDockControl_Right
        '
        Me.BarDockControl_Right.CausesValidation = False
        Me.BarDockControl_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl_Right.Location = New System.Drawing.Point(870, 53)
        Me.BarDockControl_Right.Manager = Me.BarManager1
        Me.BarDockControl_Right.Size = New System.Drawing.Size(0, 514)
        '
        'EnableFilterBarCheckItem
        '
        Me.EnableFilterBarCheckItem.Caption = "Enable Filter"
        Me.EnableFilterBarCheckItem.Id = 1
        Me.EnableFilterBarCheckItem.Name = "EnableFilterBarCheckItem"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(870, 514)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Refresh"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.Image = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitGridControl1
        '
        Me.SplitGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitGridControl1.Grid = Me.GridControl1
        Me.SplitGridControl1.Location = New System.Drawing.Point(0, 53)
        Me.SplitGridControl1.Name = "SplitGridControl1"
        Me.SplitGridControl1.Panel1.Controls.Add(Me.GridControl1)
        Me.SplitGridControl1.Size = New System.Drawing.Size(870, 514)
        Me.SplitGridControl1.TabIndex = 9
        '
        'GridReportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.SplitGridControl1)
        Me.Controls.Add(Me.BarDockControl_Left)
        Me.Controls.Add(Me.BarDockControl_Right)
        Me.Controls.Add(Me.BarDockControl_Bottom)
        Me.Controls.Add(Me.BarDockControl_Top)
        Me.IconOptions.Icon = CType(resources.GetObject("frmAppearanceTables.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GridReportForm2"
        Me.Text = "XtraPersistent Filter Demo"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoInputCodeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitGridControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As BarManager
    Friend WithEvents Bar1 As Bar
    Friend WithEvents btnShowPreview As BarButtonItem
    Friend WithEvents btnRefresh As BarButtonItem
    Friend WithEvents ShowFilterBarCheckItem As BarCheckItem
    Friend WithEvents ShowAutoFilterRowBarCheckItem As BarCheckItem
    Friend WithEvents BarStaticItem1 As BarStaticItem
    Friend WithEvents Bar6 As Bar
    Friend WithEvents BarDockControl_Top As BarDockControl
    Friend WithEvents BarDockControl_Bottom As BarDockControl
    Friend WithEvents BarDockControl_Left As BarDockControl
    Friend WithEvents BarDockControl_Right As BarDockControl
    Friend WithEvents EnableFilterBarCheckItem As BarCheckItem
    Friend WithEvents Bar18 As Bar
    Friend WithEvents btnCustomization As BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem7 As BarButtonItem
    Friend WithEvents ShowGroupPanelBarCheckItem As BarCheckItem
    Friend WithEvents btnFilterEditor As BarButtonItem
    Friend WithEvents RepoInputCode As BarEditItem
    Friend WithEvents RepoInputCodeEdit As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnExport As BarButtonItem
    Friend WithEvents BarSubItem1 As BarSubItem
    Friend WithEvents MultiSelectModeBarCheckItem As BarCheckItem
    Friend WithEvents ViewBarSubItem As BarSubItem
    Friend WithEvents btnStandardView As BarButtonItem
    Friend WithEvents btnPreviewView As BarButtonItem
    Friend WithEvents AllowMultiSelectBarCheckItem As BarCheckItem
    Friend WithEvents ColumnAutoWidthBarCheckItem As BarCheckItem
    Friend WithEvents ShowFooterBarCheckItem As BarCheckItem
    Friend WithEvents SplitGridControl1 As DevExpress.XtraGrid.GridSplitContainer
End Class
