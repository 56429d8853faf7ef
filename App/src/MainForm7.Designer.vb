<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm7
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
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm7))
        Me.SchedulerBarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.mnuCaires = New DevExpress.XtraBars.BarSubItem()
        Me.BtnfileManager = New DevExpress.XtraBars.BarSubItem()
        Me.btnExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeperator = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.ALTPRINT = New DevExpress.XtraBars.BarButtonItem()
        Me.ButPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnUnmergeCells = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnCustomFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar11 = New DevExpress.XtraBars.Bar()
        Me.BtnClass = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem5 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem_Search_Panel = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonSerachAs = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem_Group_Panel = New DevExpress.XtraBars.BarCheckItem()
        Me.btnCustomization = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemAutoWidth = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HideFindPanel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFindPanel = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchedulerGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btn_Course = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.SchedulerBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.SchedulerGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SchedulerBarManager1
        '
        Me.SchedulerBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar4, Me.Bar11})
        Me.SchedulerBarManager1.DockControls.Add(Me.BarDockControl1)
        Me.SchedulerBarManager1.DockControls.Add(Me.BarDockControl2)
        Me.SchedulerBarManager1.DockControls.Add(Me.BarDockControl3)
        Me.SchedulerBarManager1.DockControls.Add(Me.BarDockControl4)
        Me.SchedulerBarManager1.Form = Me
        Me.SchedulerBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem2, Me.BarCheckItem_Search_Panel, Me.BtnUnmergeCells, Me.BtnClass, Me.BarCheckItem4, Me.BarStaticItem1, Me.btnCustomization, Me.BarCheckItem_Group_Panel, Me.BarButtonSerachAs, Me.BarCheckItem1, Me.btnCustomFilter, Me.mnuCaires, Me.BarCheckItem5, Me.BarCheckItem3, Me.BtnfileManager, Me.btnExcel, Me.btnSeperator, Me.BarCheckItemAutoWidth, Me.ButPdf, Me.btnPrint, Me.ALTPRINT})
        Me.SchedulerBarManager1.MainMenu = Me.Bar1
        Me.SchedulerBarManager1.MaxItemId = 30
        Me.SchedulerBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.SchedulerBarManager1.StatusBar = Me.Bar4
        '
        'Bar1
        '
        Me.Bar1.BarName = "Bar1"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCaires)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Bar1"
        '
        'mnuCaires
        '
        Me.mnuCaires.Caption = "תצוגה"
        Me.mnuCaires.Id = 20
        Me.mnuCaires.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnfileManager), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3)})
        Me.mnuCaires.Name = "mnuCaires"
        '
        'BtnfileManager
        '
        Me.BtnfileManager.Caption = "הגדרות טבלה"
        Me.BtnfileManager.Id = 23
        Me.BtnfileManager.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeperator)})
        Me.BtnfileManager.Name = "BtnfileManager"
        '
        'btnExcel
        '
        Me.btnExcel.Caption = "ייצוא לאקסל"
        Me.btnExcel.Id = 24
        Me.btnExcel.Name = "btnExcel"
        '
        'btnSeperator
        '
        Me.btnSeperator.Caption = "תצוגה מקדימה"
        Me.btnSeperator.Id = 25
        Me.btnSeperator.Name = "btnSeperator"
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.Caption = "רענן טבלה"
        Me.BarCheckItem3.Checked = True
        Me.BarCheckItem3.Id = 22
        Me.BarCheckItem3.Name = "BarCheckItem3"
        '
        'Bar4
        '
        Me.Bar4.BarName = "Custom 4"
        Me.Bar4.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ALTPRINT), New DevExpress.XtraBars.LinkPersistInfo(Me.ButPdf), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnUnmergeCells, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCustomFilter)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Custom 4"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem1.Glyph = ImageResources.GetBitmap49
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "איך בונים שאילתה (טיפ)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "1. גררו כותרות מעמודות."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = resources.GetString("ToolTipTitleItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarStaticItem1.SuperTip = SuperToolTip1
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ALTPRINT
        '
        Me.ALTPRINT.Caption = "הדפסה מותאמת אישית"
        Me.ALTPRINT.Glyph = ImageResources.GetBitmap412
        Me.ALTPRINT.Id = 29
        Me.ALTPRINT.Name = "ALTPRINT"
        Me.ALTPRINT.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ButPdf
        '
        Me.ButPdf.Caption = "יצוא ל- PDF"
        Me.ButPdf.Glyph = ImageResources.GetBitmap133
        Me.ButPdf.Id = 27
        Me.ButPdf.Name = "ButPdf"
        Me.ButPdf.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "תצוגה מקדימה"
        Me.btnPrint.Glyph = ImageResources.GetBitmap0142
        Me.btnPrint.Id = 28
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtnUnmergeCells
        '
        Me.BtnUnmergeCells.Caption = "מחיקת סינון"
        Me.BtnUnmergeCells.Glyph = ImageResources.LoadBitmap049
        Me.BtnUnmergeCells.Id = 6
        Me.BtnUnmergeCells.Name = "BtnUnmergeCells"
        Me.BtnUnmergeCells.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BtnUnmergeCells.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "חיפוש בשורת סטטוס"
        Me.BarCheckItem1.Edit = Me.RepositoryItemComboBox1
        Me.BarCheckItem1.Id = 17
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarCheckItem1.Width = 170
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'btnCustomFilter
        '
        Me.btnCustomFilter.Caption = "סינון מותאם"
        Me.btnCustomFilter.Glyph = ImageResources.BitmapResource038
        Me.btnCustomFilter.Id = 18
        Me.btnCustomFilter.Name = "btnCustomFilter"
        Me.btnCustomFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnCustomFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'Bar11
        '
        Me.Bar11.BarName = "Custom 11"
        Me.Bar11.DockCol = 0
        Me.Bar11.DockRow = 1
        Me.Bar11.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnClass), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem5, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem_Search_Panel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSerachAs), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem_Group_Panel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCustomization, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemAutoWidth)})
        Me.Bar11.Text = "Custom 11"
        '
        'BtnClass
        '
        Me.BtnClass.Caption = "הטל סינון"
        Me.BtnClass.Glyph = ImageResources.GetBitmap083
        Me.BtnClass.Id = 7
        Me.BtnClass.Name = "BtnClass"
        Me.BtnClass.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem5
        '
        Me.BarCheckItem5.Caption = TranslationModule.Translate("כל השורות")
        Me.BarCheckItem5.Checked = True
        Me.BarCheckItem5.Glyph = ImageResources.GetBitmap021
        Me.BarCheckItem5.Id = 21
        Me.BarCheckItem5.Name = "BarCheckItem5"
        Me.BarCheckItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem_Search_Panel
        '
        Me.BarCheckItem_Search_Panel.AllowRightClickInMenu = False
        Me.BarCheckItem_Search_Panel.Caption = "מסנן מתקדם"
        Me.BarCheckItem_Search_Panel.Glyph = ImageResources.BitmapResource058
        Me.BarCheckItem_Search_Panel.Id = 5
        Me.BarCheckItem_Search_Panel.Name = "BarCheckItem_Search_Panel"
        Me.BarCheckItem_Search_Panel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem4
        '
        Me.BarCheckItem4.Caption = "חיפוש חכם"
        Me.BarCheckItem4.Glyph = ImageResources.BitmapResource068
        Me.BarCheckItem4.Id = 8
        Me.BarCheckItem4.Name = "BarCheckItem4"
        Me.BarCheckItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonSerachAs
        '
        Me.BarButtonSerachAs.Caption = "הצג תיבת חיפוש"
        Me.BarButtonSerachAs.Glyph = ImageResources.BitmapResource074
        Me.BarButtonSerachAs.Id = 16
        Me.BarButtonSerachAs.Name = "BarButtonSerachAs"
        Me.BarButtonSerachAs.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem_Group_Panel
        '
        Me.BarCheckItem_Group_Panel.Caption = "הצג אזור קיבוץ לפי"
        Me.BarCheckItem_Group_Panel.Glyph = ImageResources.BitmapResource032
        Me.BarCheckItem_Group_Panel.Id = 14
        Me.BarCheckItem_Group_Panel.Name = "BarCheckItem_Group_Panel"
        Me.BarCheckItem_Group_Panel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCustomization
        '
        Me.btnCustomization.Caption = "הגדרות טבלה"
        Me.btnCustomization.Glyph = ImageResources.GetBitmap0682
        Me.btnCustomization.Id = 12
        Me.btnCustomization.Name = "btnCustomization"
        Me.btnCustomization.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItemAutoWidth
        '
        Me.BarCheckItemAutoWidth.Caption = "עמודה מותאמת"
        Me.BarCheckItemAutoWidth.Glyph = ImageResources.GetBitmap0702
        Me.BarCheckItemAutoWidth.Id = 26
        Me.BarCheckItemAutoWidth.Name = "BarCheckItemAutoWidth"
        Me.BarCheckItemAutoWidth.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(835, 61)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 655)
        Me.BarDockControl2.Size = New System.Drawing.Size(835, 27)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 61)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 594)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(835, 61)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 594)
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.Caption = "קבץ לפי..."
        Me.BarCheckItem2.Id = 1
        Me.BarCheckItem2.Name = "BarCheckItem2"
        '
        'GridControl
        '
        Me.GridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 61)
        Me.GridControl.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.GridControl.MainView = Me.SchedulerGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(835, 588)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SchedulerGridView1})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideFindPanel, Me.ShowFindPanel})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(328, 70)
        '
        'HideFindPanel
        '
        Me.HideFindPanel.Image = ImageResources.GetBitmap603
        Me.HideFindPanel.Name = "HideFindPanel"
        Me.HideFindPanel.Size = New System.Drawing.Size(327, 22)
        Me.HideFindPanel.Text = "פאנל חיפוש מוסתר"
        '
        'ShowFindPanel
        '
        Me.ShowFindPanel.Image = ImageResources.GetBitmap133
        Me.ShowFindPanel.Name = "ShowFindPanel"
        Me.ShowFindPanel.Size = New System.Drawing.Size(327, 22)
        Me.ShowFindPanel.Text = "הצגת פאנל חיפוש מהיר"
        '
        'SchedulerGridView1
        '
        Me.SchedulerGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SchedulerGridView1.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.SchedulerGridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SchedulerGridView1.ColumnPanelRowHeight = 32
        Me.SchedulerGridView1.GridControl = Me.GridControl
        Me.SchedulerGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.SchedulerGridView1.IndicatorWidth = 45
        Me.SchedulerGridView1.Name = "SchedulerGridView1"
        Me.SchedulerGridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.SchedulerGridView1.OptionsBehavior.Editable = False
        Me.SchedulerGridView1.OptionsBehavior.ReadOnly = True
        Me.SchedulerGridView1.OptionsCustomization.AllowRowSizing = True
        Me.SchedulerGridView1.OptionsFind.AlwaysVisible = True
        Me.SchedulerGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SchedulerGridView1.OptionsSelection.MultiSelect = True
        Me.SchedulerGridView1.OptionsView.ColumnAutoWidth = False
        Me.SchedulerGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.SchedulerGridView1.OptionsView.EnableAppearanceOddRow = True
        Me.SchedulerGridView1.OptionsView.RowAutoHeight = True
        Me.SchedulerGridView1.OptionsView.ShowAutoFilterRow = True
        '
        'btn_Course
        '
        Me.btn_Course.Caption = "הטל סינון"
        Me.btn_Course.Glyph = ImageResources.GetBitmap083
        Me.btn_Course.Id = 7
        Me.btn_Course.Name = "btn_Course"
        Me.btn_Course.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MainForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 682)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "MainForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "כאיר"
        CType(Me.SchedulerBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.SchedulerGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SchedulerBarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BtnUnmergeCells As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnClass As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem_Search_Panel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar11 As DevExpress.XtraBars.Bar
    Friend WithEvents btnCustomization As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents SchedulerGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btn_Course As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem_Group_Panel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonSerachAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnCustomFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuCaires As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItem5 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BtnfileManager As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSeperator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemAutoWidth As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ButPdf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HideFindPanel As ToolStripMenuItem
    Friend WithEvents ALTPRINT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFindPanel As ToolStripMenuItem
End Class
