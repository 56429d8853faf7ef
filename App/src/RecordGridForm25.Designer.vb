<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm25
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm25))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BtBarImportGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarExportGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarAllowEditing = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BtClose = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.Rep_ComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BtRecordFocus = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarCurrentSearchwithInGrid = New DevExpress.XtraBars.BarEditItem()
        Me.BarProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BtBarActions = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarPropose = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarAssign = New DevExpress.XtraBars.BarButtonItem()
        Me.BtHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarAlwaysShowHorzBar = New DevExpress.XtraBars.BarCheckItem()
        Me.BtMore = New DevExpress.XtraBars.BarCheckItem()
        Me.BtBarDueDate = New DevExpress.XtraBars.BarCheckItem()
        Me.BtRecordSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarShowCurrent = New DevExpress.XtraBars.BarCheckItem()
        Me.BtRecordAction = New DevExpress.XtraBars.BarButtonItem()
        Me.BtBarResetGrid = New DevExpress.XtraBars.BarCheckItem()
        Me.BtBarGridFooter = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BtBarReverse = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.popUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PoMenuReadOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.poMenuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.poMenuEndAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.poMenuAssign = New System.Windows.Forms.ToolStripMenuItem()
        Me.poMenuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.poMenuPropose = New System.Windows.Forms.ToolStripMenuItem()
        Me.poMenuUnread = New System.Windows.Forms.ToolStripMenuItem()
        Me.poMenuRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.Snap = New DevExpress.XtraGrid.GridSplitContainer()
        Me.PoMenuSend = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rep_ComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popUp.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Snap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Snap.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Snap.Panel1.SuspendLayout()
        CType(Me.Snap.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Snap.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtBarReverse, Me.BtMore, Me.BtClose, Me.BtHelp, Me.BtBarDueDate, Me.BarStaticItem1, Me.BtRecordAction, Me.BtBarShowCurrent, Me.BtRecordSearch, Me.BarEditItem1, Me.BtRecordFocus, Me.BarSubItem1, Me.BtBarAlwaysShowHorzBar, Me.BtBarAllowEditing, Me.BarSubItem2, Me.BtBarImportGrid, Me.BtBarExportGrid, Me.BtBarResetGrid, Me.BtBarGridFooter, Me.BtBarActions, Me.BarButtonItem1, Me.BtBarPropose, Me.BtBarAssign, Me.BtBarClose, Me.BtBarCurrentSearchwithInGrid})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 34
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Rep_ComboBox, Me.BarProgressBar1})
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = CallerVerifier.GetString2(-1144025303)
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = CallerVerifier.GetString2(-1144025303)
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = CallerVerifier.GetString2(-1144000099)
        Me.BarSubItem1.Id = 20
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarAllowEditing)})
        Me.BarSubItem1.Name = CallerVerifier.GetString2(-1144292434)
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = CallerVerifier.GetString2(-1144292419)
        Me.BarSubItem2.Id = 23
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarImportGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarExportGrid)})
        Me.BarSubItem2.Name = CallerVerifier.GetString2(-1144292478)
        '
        'BtBarImportGrid
        '
        Me.BtBarImportGrid.Caption = CallerVerifier.GetString2(-1144292458)
        Me.BtBarImportGrid.Id = 24
        Me.BtBarImportGrid.Name = CallerVerifier.GetString2(-1144292515)
        '
        'BtBarExportGrid
        '
        Me.BtBarExportGrid.Caption = CallerVerifier.GetString2(-1144292550)
        Me.BtBarExportGrid.Id = 25
        Me.BtBarExportGrid.Name = CallerVerifier.GetString2(-1144292125)
        '
        'BtBarAllowEditing
        '
        Me.BtBarAllowEditing.BindableChecked = True
        Me.BtBarAllowEditing.Caption = CallerVerifier.GetString2(-1144292152)
        Me.BtBarAllowEditing.Checked = True
        Me.BtBarAllowEditing.Id = 22
        Me.BtBarAllowEditing.Name = CallerVerifier.GetString2(-1144292191)
        '
        'Bar2
        '
        Me.Bar2.BarName = CallerVerifier.GetString2(-1144024158)
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BtClose), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtRecordFocus), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarClose, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarCurrentSearchwithInGrid, True)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = CallerVerifier.GetString2(-1144024158)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Name = CallerVerifier.GetString2(-1144021480)
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtClose
        '
        Me.BtClose.Caption = CallerVerifier.GetString2(-1144202078)
        Me.BtClose.Id = 6
        Me.BtClose.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BtClose.Name = CallerVerifier.GetString2(-1144201674)
        Me.BtClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = CallerVerifier.GetString2(-1144319879)
        Me.BarEditItem1.Edit = Me.Rep_ComboBox
        Me.BarEditItem1.EditWidth = 170
        Me.BarEditItem1.Id = 17
        Me.BarEditItem1.Name = CallerVerifier.GetString2(-1144319921)
        '
        'Rep_ComboBox
        '
        Me.Rep_ComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.Rep_ComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Rep_ComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Rep_ComboBox.Name = CallerVerifier.GetString2(-1144291671)
        Me.Rep_ComboBox.ValidateOnEnterKey = True
        '
        'BtRecordFocus
        '
        Me.BtRecordFocus.Caption = CallerVerifier.GetString2(-1144059873)
        Me.BtRecordFocus.Id = 18
        Me.BtRecordFocus.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BtRecordFocus.Name = CallerVerifier.GetString2(-1144319917)
        Me.BtRecordFocus.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarClose
        '
        Me.BtBarClose.Caption = CallerVerifier.GetString2(-1144678332)
        Me.BtBarClose.Id = 32
        Me.BtBarClose.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.BtBarClose.Name = CallerVerifier.GetString2(-1144023296)
        Me.BtBarClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarCurrentSearchwithInGrid
        '
        Me.BtBarCurrentSearchwithInGrid.Caption = CallerVerifier.GetString2(-1144302750)
        Me.BtBarCurrentSearchwithInGrid.Edit = Me.BarProgressBar1
        Me.BtBarCurrentSearchwithInGrid.EditWidth = 150
        Me.BtBarCurrentSearchwithInGrid.Id = 33
        Me.BtBarCurrentSearchwithInGrid.Name = CallerVerifier.GetString2(-1144302901)
        Me.BtBarCurrentSearchwithInGrid.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarProgressBar1
        '
        Me.BarProgressBar1.Name = CallerVerifier.GetString2(-1144302885)
        Me.BarProgressBar1.ShowTitle = True
        Me.BarProgressBar1.Step = 1
        '
        'Bar3
        '
        Me.Bar3.BarName = CallerVerifier.GetString2(-1144292212)
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 1
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarActions), New DevExpress.XtraBars.LinkPersistInfo(Me.BtHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarAlwaysShowHorzBar, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtMore, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarDueDate), New DevExpress.XtraBars.LinkPersistInfo(Me.BtRecordSearch), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarShowCurrent), New DevExpress.XtraBars.LinkPersistInfo(Me.BtRecordAction, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarResetGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarGridFooter)})
        Me.Bar3.Text = CallerVerifier.GetString2(-1144292212)
        '
        'BtBarActions
        '
        Me.BtBarActions.Caption = CallerVerifier.GetString2(-1144333300)
        Me.BtBarActions.Id = 28
        Me.BtBarActions.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BtBarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarPropose), New DevExpress.XtraBars.LinkPersistInfo(Me.BtBarAssign)})
        Me.BtBarActions.Name = CallerVerifier.GetString2(-1144023530)
        Me.BtBarActions.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = CallerVerifier.GetString2(-1144241714)
        Me.BarButtonItem1.Id = 29
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.BarButtonItem1.Name = CallerVerifier.GetString2(-1144022548)
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarPropose
        '
        Me.BtBarPropose.Caption = CallerVerifier.GetString2(-1144022772)
        Me.BtBarPropose.Id = 30
        Me.BtBarPropose.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.BtBarPropose.Name = CallerVerifier.GetString2(-1144023410)
        Me.BtBarPropose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarAssign
        '
        Me.BtBarAssign.Caption = CallerVerifier.GetString2(-1144024499)
        Me.BtBarAssign.Id = 31
        Me.BtBarAssign.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BtBarAssign.Name = CallerVerifier.GetString2(-1144023365)
        Me.BtBarAssign.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtHelp
        '
        Me.BtHelp.Caption = CallerVerifier.GetString2(-1144202452)
        Me.BtHelp.Id = 7
        Me.BtHelp.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BtHelp.Name = CallerVerifier.GetString2(-1144202443)
        Me.BtHelp.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarAlwaysShowHorzBar
        '
        Me.BtBarAlwaysShowHorzBar.BindableChecked = True
        Me.BtBarAlwaysShowHorzBar.Caption = CallerVerifier.GetString2(-1144292194)
        Me.BtBarAlwaysShowHorzBar.Checked = True
        Me.BtBarAlwaysShowHorzBar.Id = 21
        Me.BtBarAlwaysShowHorzBar.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.BtBarAlwaysShowHorzBar.Name = CallerVerifier.GetString2(-1144292253)
        Me.BtBarAlwaysShowHorzBar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtMore
        '
        Me.BtMore.AllowRightClickInMenu = False
        Me.BtMore.Caption = CallerVerifier.GetString2(-1144202466)
        Me.BtMore.Id = 5
        Me.BtMore.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BtMore.Name = CallerVerifier.GetString2(-1144202011)
        Me.BtMore.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarDueDate
        '
        Me.BtBarDueDate.Caption = CallerVerifier.GetString2(-1144202038)
        Me.BtBarDueDate.Id = 8
        Me.BtBarDueDate.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BtBarDueDate.Name = CallerVerifier.GetString2(-1144202017)
        Me.BtBarDueDate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtRecordSearch
        '
        Me.BtRecordSearch.Caption = CallerVerifier.GetString2(-1144292277)
        Me.BtRecordSearch.Id = 16
        Me.BtRecordSearch.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.BtRecordSearch.Name = CallerVerifier.GetString2(-1144292258)
        Me.BtRecordSearch.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarShowCurrent
        '
        Me.BtBarShowCurrent.Caption = CallerVerifier.GetString2(-1144233559)
        Me.BtBarShowCurrent.Id = 14
        Me.BtBarShowCurrent.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.BtBarShowCurrent.Name = CallerVerifier.GetString2(-1144292316)
        Me.BtBarShowCurrent.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtRecordAction
        '
        Me.BtRecordAction.Caption = CallerVerifier.GetString2(-1144292419)
        Me.BtRecordAction.Id = 12
        Me.BtRecordAction.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.BtRecordAction.Name = CallerVerifier.GetString2(-1144292339)
        Me.BtRecordAction.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarResetGrid
        '
        Me.BtBarResetGrid.Caption = CallerVerifier.GetString2(-1144292330)
        Me.BtBarResetGrid.Id = 26
        Me.BtBarResetGrid.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.BtBarResetGrid.Name = CallerVerifier.GetString2(-1144291889)
        Me.BtBarResetGrid.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtBarGridFooter
        '
        Me.BtBarGridFooter.Caption = CallerVerifier.GetString2(-1143579198)
        Me.BtBarGridFooter.Id = 27
        Me.BtBarGridFooter.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.BtBarGridFooter.Name = CallerVerifier.GetString2(-1143579223)
        Me.BtBarGridFooter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(870, 53)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 567)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(870, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 514)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(870, 53)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 514)
        '
        'BtBarReverse
        '
        Me.BtBarReverse.Caption = CallerVerifier.GetString2(-1144201643)
        Me.BtBarReverse.Id = 1
        Me.BtBarReverse.Name = CallerVerifier.GetString2(-1144201694)
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.popUp
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = CallerVerifier.GetString2(-1144058852)
        Me.GridControl.Size = New System.Drawing.Size(870, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'popUp
        '
        Me.popUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PoMenuReadOnly, Me.poMenuSelectAll, Me.poMenuEndAll, Me.ToolStripSeparator5, Me.poMenuAssign, Me.poMenuClose, Me.ToolStripSeparator6, Me.poMenuPropose, Me.poMenuUnread, Me.poMenuRead, Me.PoMenuSend})
        Me.popUp.Name = CallerVerifier.GetString2(-1144310238)
        Me.popUp.Size = New System.Drawing.Size(247, 236)
        '
        'PoMenuReadOnly
        '
        Me.PoMenuReadOnly.Image = ImageResources.GetBitmap303()
        Me.PoMenuReadOnly.Name = CallerVerifier.GetString2(-1144201236)
        Me.PoMenuReadOnly.Size = New System.Drawing.Size(246, 22)
        Me.PoMenuReadOnly.Text = CallerVerifier.GetString2(-1144241714)
        '
        'poMenuSelectAll
        '
        Me.poMenuSelectAll.Image = ImageResources.BitmapResource024()
        Me.poMenuSelectAll.Name = CallerVerifier.GetString2(-1144914424)
        Me.poMenuSelectAll.Size = New System.Drawing.Size(246, 22)
        Me.poMenuSelectAll.Text = CallerVerifier.GetString2(-1144022772)
        '
        'poMenuEndAll
        '
        Me.poMenuEndAll.Image = ImageResources.BitmapResource008()
        Me.poMenuEndAll.Name = CallerVerifier.GetString2(-1144057294)
        Me.poMenuEndAll.Size = New System.Drawing.Size(246, 22)
        Me.poMenuEndAll.Text = CallerVerifier.GetString2(-1144024499)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = CallerVerifier.GetString2(-1144057260)
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(243, 6)
        '
        'poMenuAssign
        '
        Me.poMenuAssign.Image = ImageResources.GetBitmap085()
        Me.poMenuAssign.Name = CallerVerifier.GetString2(-1144056889)
        Me.poMenuAssign.Size = New System.Drawing.Size(246, 22)
        Me.poMenuAssign.Text = CallerVerifier.GetString2(-1144056960)
        '
        'poMenuClose
        '
        Me.poMenuClose.Image = ImageResources.GetBitmap091()
        Me.poMenuClose.Name = CallerVerifier.GetString2(-1144056991)
        Me.poMenuClose.Size = New System.Drawing.Size(246, 22)
        Me.poMenuClose.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = CallerVerifier.GetString2(-1144057722)
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(243, 6)
        '
        'poMenuPropose
        '
        Me.poMenuPropose.Image = ImageResources.GetBitmap410()
        Me.poMenuPropose.Name = CallerVerifier.GetString2(-1142658743)
        Me.poMenuPropose.Size = New System.Drawing.Size(246, 22)
        Me.poMenuPropose.Text = CallerVerifier.GetString2(-1144897649)
        '
        'poMenuUnread
        '
        Me.poMenuUnread.Image = ImageResources.GetBitmap100()
        Me.poMenuUnread.Name = CallerVerifier.GetString2(-1142658802)
        Me.poMenuUnread.Size = New System.Drawing.Size(246, 22)
        Me.poMenuUnread.Text = CallerVerifier.GetString2(-1142658341)
        Me.poMenuUnread.Visible = False
        '
        'poMenuRead
        '
        Me.poMenuRead.Image = ImageResources.LoadBitmap058()
        Me.poMenuRead.Name = CallerVerifier.GetString2(-1142658426)
        Me.poMenuRead.Size = New System.Drawing.Size(246, 22)
        Me.poMenuRead.Text = CallerVerifier.GetString2(-1142658471)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridView.OptionsMenu.ShowFooterItem = True
        Me.GridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = CallerVerifier.GetString2(-1144202452)
        Me.BarButtonItem3.Id = 7
        Me.BarButtonItem3.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem3.Name = CallerVerifier.GetString2(-1144024000)
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Snap
        '
        Me.Snap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Snap.Grid = Me.GridControl
        Me.Snap.Location = New System.Drawing.Point(0, 53)
        Me.Snap.Name = CallerVerifier.GetString2(-1144058826)
        Me.Snap.Panel1.Controls.Add(Me.GridControl)
        Me.Snap.Size = New System.Drawing.Size(870, 514)
        Me.Snap.TabIndex = 9
        '
        'PoMenuSend
        '
        Me.PoMenuSend.Image = ImageResources.LoadBitmap085()
        Me.PoMenuSend.Name = CallerVerifier.GetString2(-1143594847)
        Me.PoMenuSend.Size = New System.Drawing.Size(246, 22)
        Me.PoMenuSend.Text = CallerVerifier.GetString2(-1143594894)
        '
        'RecordGridForm25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.Snap)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142658500)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142658066)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143360576)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rep_ComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popUp.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Snap.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Snap.Panel1.ResumeLayout(False)
        CType(Me.Snap.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Snap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Snap.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BtClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtMore As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BtBarDueDate As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BtBarReverse As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BtRecordAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtBarShowCurrent As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BtRecordSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents Rep_ComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BtRecordFocus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BtBarAlwaysShowHorzBar As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BtBarImportGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtBarExportGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtBarAllowEditing As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BtBarResetGrid As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BtBarGridFooter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents popUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PoMenuReadOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents poMenuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents poMenuEndAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtBarActions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtBarPropose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtBarAssign As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents poMenuAssign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents poMenuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents poMenuPropose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents poMenuRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents poMenuUnread As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtBarCurrentSearchwithInGrid As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents Snap As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents PoMenuSend As System.Windows.Forms.ToolStripMenuItem
End Class
