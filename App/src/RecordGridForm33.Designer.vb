<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm33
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm33))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.FirstRecordButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviousRecordButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PositionStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.NextRecordButton = New DevExpress.XtraBars.BarButtonItem()
        Me.LastRecordButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordCountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.NewRecordButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveAsNewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteRecordButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TemplateReportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.ReferenceDataButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ReportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DifferenceCalculatorButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EditDialogButton = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.InfoStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ExtraStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SerialTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SerialLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImageOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ImagePictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.BrowseImageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImagePathTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ImagePathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RecordDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RecordDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.DetailButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DeleteDetailRowButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveDetailRowsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddDetailRowButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailGridControl = New DevExpress.XtraGrid.GridControl()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NotesTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RelistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SerialTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.GeneralTabPage.SuspendLayout()
        CType(Me.ImagePictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagePathTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailTabPage.SuspendLayout()
        CType(Me.DetailGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailGroupControl.SuspendLayout()
        CType(Me.DetailButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailButtonPanel.SuspendLayout()
        CType(Me.DetailGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NotesTabPage.SuspendLayout()
        CType(Me.NotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.AllowCustomization = False
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.BottomBar})
        Me.MainBarManager.DockControls.Add(Me.barDockControlTop)
        Me.MainBarManager.DockControls.Add(Me.barDockControlBottom)
        Me.MainBarManager.DockControls.Add(Me.barDockControlLeft)
        Me.MainBarManager.DockControls.Add(Me.barDockControlRight)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton, Me.FirstRecordButton, Me.PreviousRecordButton, Me.NextRecordButton, Me.LastRecordButton, Me.CloseButton, Me.InfoStaticItem, Me.PositionStaticItem, Me.RecordCountStaticItem, Me.NewRecordButton, Me.DeleteRecordButton, Me.TemplateReportButton, Me.ReportButton, Me.PrintPreviewButton, Me.DifferenceCalculatorButton, Me.ReferenceDataButton, Me.SaveAsNewButton, Me.EditDialogButton})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 26
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryCheckEdit1, Me.RepositoryCheckEdit2})
        Me.MainBarManager.StatusBar = Me.BottomBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstRecordButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviousRecordButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PositionStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NextRecordButton), New DevExpress.XtraBars.LinkPersistInfo(Me.LastRecordButton), New DevExpress.XtraBars.LinkPersistInfo(Me.RecordCountStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewRecordButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveAsNewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteRecordButton), New DevExpress.XtraBars.LinkPersistInfo(Me.TemplateReportButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButton)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'FirstRecordButton
        '
        Me.FirstRecordButton.Caption = CallerVerifier.GetString2(-1144025287)
        Me.FirstRecordButton.Glyph = ImageResources.LoadBitmap089()
        Me.FirstRecordButton.Id = 1
        Me.FirstRecordButton.Name = CallerVerifier.GetString2(-1144025336)
        '
        'PreviousRecordButton
        '
        Me.PreviousRecordButton.Caption = CallerVerifier.GetString2(-1144025328)
        Me.PreviousRecordButton.Glyph = ImageResources.LoadBitmap092()
        Me.PreviousRecordButton.Id = 2
        Me.PreviousRecordButton.Name = CallerVerifier.GetString2(-1144024845)
        '
        'PositionStaticItem
        '
        Me.PositionStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.PositionStaticItem.Id = 10
        Me.PositionStaticItem.Name = CallerVerifier.GetString2(-1144024872)
        Me.PositionStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'NextRecordButton
        '
        Me.NextRecordButton.Caption = CallerVerifier.GetString2(-1144024920)
        Me.NextRecordButton.Glyph = ImageResources.LoadBitmap091()
        Me.NextRecordButton.Id = 3
        Me.NextRecordButton.Name = CallerVerifier.GetString2(-1144024909)
        '
        'LastRecordButton
        '
        Me.LastRecordButton.Caption = CallerVerifier.GetString2(-1144024956)
        Me.LastRecordButton.Glyph = ImageResources.LoadBitmap090()
        Me.LastRecordButton.Id = 4
        Me.LastRecordButton.Name = CallerVerifier.GetString2(-1144024989)
        '
        'RecordCountStaticItem
        '
        Me.RecordCountStaticItem.Caption = CallerVerifier.GetString2(-1144024972)
        Me.RecordCountStaticItem.Id = 11
        Me.RecordCountStaticItem.Name = CallerVerifier.GetString2(-1144024993)
        Me.RecordCountStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'NewRecordButton
        '
        Me.NewRecordButton.Caption = CallerVerifier.GetString2(-1144025053)
        Me.NewRecordButton.Glyph = ImageResources.GetBitmap303()
        Me.NewRecordButton.Id = 12
        Me.NewRecordButton.Name = CallerVerifier.GetString2(-1144025074)
        Me.NewRecordButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.NewRecordButton.SuperTip = SuperToolTip1
        '
        'SaveButton
        '
        Me.SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.SaveButton.Glyph = ImageResources.LoadBitmap094()
        Me.SaveButton.Id = 0
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144024590)
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.SaveButton.ShortcutKeyDisplayString = CallerVerifier.GetString2(-1144024627)
        ToolTipTitleItem2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SaveButton.SuperTip = SuperToolTip2
        '
        'SaveAsNewButton
        '
        Me.SaveAsNewButton.Caption = CallerVerifier.GetString2(-1144024636)
        Me.SaveAsNewButton.Glyph = ImageResources.BitmapResource011()
        Me.SaveAsNewButton.Id = 24
        Me.SaveAsNewButton.Name = CallerVerifier.GetString2(-1144024653)
        Me.SaveAsNewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144024636)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024699)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144024478))
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.SaveAsNewButton.SuperTip = SuperToolTip3
        '
        'DeleteRecordButton
        '
        Me.DeleteRecordButton.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteRecordButton.Glyph = ImageResources.BitmapResource008()
        Me.DeleteRecordButton.Id = 13
        Me.DeleteRecordButton.Name = CallerVerifier.GetString2(-1144024490)
        Me.DeleteRecordButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144024499)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteRecordButton.SuperTip = SuperToolTip4
        '
        'TemplateReportButton
        '
        Me.TemplateReportButton.Caption = CallerVerifier.GetString2(-1144024516)
        Me.TemplateReportButton.Glyph = ImageResources.GetBitmap093()
        Me.TemplateReportButton.Id = 14
        Me.TemplateReportButton.Name = CallerVerifier.GetString2(-1144024575)
        Me.TemplateReportButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseButton
        '
        Me.CloseButton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CloseButton.Caption = CallerVerifier.GetString2(-1144024114)
        Me.CloseButton.Glyph = ImageResources.GetBitmap0142()
        Me.CloseButton.Id = 5
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144024109)
        Me.CloseButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BottomBar
        '
        Me.BottomBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReferenceDataButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ReportButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.DifferenceCalculatorButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.EditDialogButton)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'ReferenceDataButton
        '
        Me.ReferenceDataButton.Caption = CallerVerifier.GetString2(-1142510400)
        Me.ReferenceDataButton.Glyph = ImageResources.GetBitmap673()
        Me.ReferenceDataButton.Id = 22
        Me.ReferenceDataButton.Name = CallerVerifier.GetString2(-1142510411)
        Me.ReferenceDataButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReportButton
        '
        Me.ReportButton.Caption = CallerVerifier.GetString2(-1144223961)
        Me.ReportButton.Glyph = ImageResources.BitmapResource084()
        Me.ReportButton.Id = 16
        Me.ReportButton.Name = CallerVerifier.GetString2(-1144024275)
        Me.ReportButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Caption = CallerVerifier.GetString2(-1143681872)
        Me.PrintPreviewButton.Glyph = ImageResources.BitmapResource087()
        Me.PrintPreviewButton.Id = 17
        Me.PrintPreviewButton.Name = CallerVerifier.GetString2(-1144023844)
        Me.PrintPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DifferenceCalculatorButton
        '
        Me.DifferenceCalculatorButton.Caption = CallerVerifier.GetString2(-1144023690)
        Me.DifferenceCalculatorButton.Glyph = ImageResources.GetBitmap0062()
        Me.DifferenceCalculatorButton.Id = 20
        Me.DifferenceCalculatorButton.Name = CallerVerifier.GetString2(-1144023713)
        Me.DifferenceCalculatorButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditDialogButton
        '
        Me.EditDialogButton.Caption = CallerVerifier.GetString2(-1144023181)
        Me.EditDialogButton.Glyph = ImageResources.LoadBitmap102()
        Me.EditDialogButton.Id = 25
        Me.EditDialogButton.Name = CallerVerifier.GetString2(-1144023204)
        Me.EditDialogButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(797, 55)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 509)
        Me.barDockControlBottom.Size = New System.Drawing.Size(797, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 55)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 454)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(797, 55)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 454)
        '
        'InfoStaticItem
        '
        Me.InfoStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoStaticItem.Glyph = ImageResources.GetBitmap49()
        Me.InfoStaticItem.Id = 9
        Me.InfoStaticItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.InfoStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.InfoStaticItem.SuperTip = SuperToolTip5
        Me.InfoStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryCheckEdit1
        '
        Me.RepositoryCheckEdit1.AutoHeight = False
        Me.RepositoryCheckEdit1.Name = CallerVerifier.GetString2(-1144021229)
        '
        'RepositoryCheckEdit2
        '
        Me.RepositoryCheckEdit2.AutoHeight = False
        Me.RepositoryCheckEdit2.Name = CallerVerifier.GetString2(-1144233732)
        '
        'ExtraStaticItem
        '
        Me.ExtraStaticItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.ExtraStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.ExtraStaticItem.Id = 10
        Me.ExtraStaticItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.ExtraStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.ExtraStaticItem.Width = 50
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(123, 12)
        Me.NameTextEdit.MenuManager = Me.MainBarManager
        Me.NameTextEdit.Name = CallerVerifier.GetString2(-1144124964)
        Me.NameTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameTextEdit.Size = New System.Drawing.Size(245, 20)
        Me.NameTextEdit.TabIndex = 1
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(12, 15)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144328413)
        Me.NameLabel.Size = New System.Drawing.Size(69, 13)
        Me.NameLabel.TabIndex = 7
        Me.NameLabel.Text = CallerVerifier.GetString2(-1142510445)
        '
        'SerialTextEdit
        '
        Me.SerialTextEdit.Location = New System.Drawing.Point(123, 38)
        Me.SerialTextEdit.MenuManager = Me.MainBarManager
        Me.SerialTextEdit.Name = CallerVerifier.GetString2(-1144123753)
        Me.SerialTextEdit.Size = New System.Drawing.Size(245, 20)
        Me.SerialTextEdit.TabIndex = 3
        '
        'SerialLabel
        '
        Me.SerialLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SerialLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SerialLabel.Location = New System.Drawing.Point(12, 41)
        Me.SerialLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.SerialLabel.Size = New System.Drawing.Size(84, 13)
        Me.SerialLabel.TabIndex = 13
        Me.SerialLabel.Text = CallerVerifier.GetString2(-1144853823)
        '
        'ImageOpenFileDialog
        '
        Me.ImageOpenFileDialog.RestoreDirectory = True
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Location = New System.Drawing.Point(0, 30)
        Me.MainTabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabControl.SelectedTabPage = Me.GeneralTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(797, 481)
        Me.MainTabControl.TabIndex = 287
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTabPage, Me.DetailTabPage, Me.NotesTabPage})
        '
        'GeneralTabPage
        '
        Me.GeneralTabPage.Controls.Add(Me.ImagePictureEdit)
        Me.GeneralTabPage.Controls.Add(Me.BrowseImageButton)
        Me.GeneralTabPage.Controls.Add(Me.ImagePathTextEdit)
        Me.GeneralTabPage.Controls.Add(Me.ImagePathLabel)
        Me.GeneralTabPage.Controls.Add(Me.RecordDateEdit)
        Me.GeneralTabPage.Controls.Add(Me.RecordDateLabel)
        Me.GeneralTabPage.Controls.Add(Me.NameTextEdit)
        Me.GeneralTabPage.Controls.Add(Me.NameLabel)
        Me.GeneralTabPage.Controls.Add(Me.SerialLabel)
        Me.GeneralTabPage.Controls.Add(Me.SerialTextEdit)
        Me.GeneralTabPage.Name = CallerVerifier.GetString2(-1144232168)
        Me.GeneralTabPage.Size = New System.Drawing.Size(791, 453)
        Me.GeneralTabPage.Text = CallerVerifier.GetString2(-1144231699)
        '
        'ImagePictureEdit
        '
        Me.ImagePictureEdit.Location = New System.Drawing.Point(484, 41)
        Me.ImagePictureEdit.MenuManager = Me.MainBarManager
        Me.ImagePictureEdit.Name = CallerVerifier.GetString2(-1144059679)
        Me.ImagePictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImagePictureEdit.Size = New System.Drawing.Size(127, 111)
        Me.ImagePictureEdit.TabIndex = 291
        '
        'BrowseImageButton
        '
        Me.BrowseImageButton.Location = New System.Drawing.Point(450, 90)
        Me.BrowseImageButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.BrowseImageButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseImageButton.TabIndex = 290
        Me.BrowseImageButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ImagePathTextEdit
        '
        Me.ImagePathTextEdit.Location = New System.Drawing.Point(123, 90)
        Me.ImagePathTextEdit.MenuManager = Me.MainBarManager
        Me.ImagePathTextEdit.Name = CallerVerifier.GetString2(-1144010703)
        Me.ImagePathTextEdit.Size = New System.Drawing.Size(327, 20)
        Me.ImagePathTextEdit.TabIndex = 288
        '
        'ImagePathLabel
        '
        Me.ImagePathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ImagePathLabel.Location = New System.Drawing.Point(12, 93)
        Me.ImagePathLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.ImagePathLabel.Size = New System.Drawing.Size(61, 13)
        Me.ImagePathLabel.TabIndex = 289
        Me.ImagePathLabel.Text = CallerVerifier.GetString2(-1144232141)
        '
        'RecordDateEdit
        '
        Me.RecordDateEdit.EditValue = Nothing
        Me.RecordDateEdit.Location = New System.Drawing.Point(123, 64)
        Me.RecordDateEdit.MenuManager = Me.MainBarManager
        Me.RecordDateEdit.Name = CallerVerifier.GetString2(-1144232891)
        Me.RecordDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RecordDateEdit.Properties.ShowWeekNumbers = True
        Me.RecordDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RecordDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.RecordDateEdit.TabIndex = 286
        Me.RecordDateEdit.TabStop = False
        '
        'RecordDateLabel
        '
        Me.RecordDateLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RecordDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RecordDateLabel.Location = New System.Drawing.Point(12, 67)
        Me.RecordDateLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.RecordDateLabel.Size = New System.Drawing.Size(101, 13)
        Me.RecordDateLabel.TabIndex = 287
        Me.RecordDateLabel.Text = CallerVerifier.GetString2(-1144232910)
        '
        'DetailTabPage
        '
        Me.DetailTabPage.Controls.Add(Me.DetailGroupControl)
        Me.DetailTabPage.Name = CallerVerifier.GetString2(-1144241919)
        Me.DetailTabPage.Size = New System.Drawing.Size(791, 453)
        Me.DetailTabPage.Text = CallerVerifier.GetString2(-1144241429)
        '
        'DetailGroupControl
        '
        Me.DetailGroupControl.Controls.Add(Me.DetailButtonPanel)
        Me.DetailGroupControl.Controls.Add(Me.DetailGridControl)
        Me.DetailGroupControl.Location = New System.Drawing.Point(3, 3)
        Me.DetailGroupControl.Name = CallerVerifier.GetString2(-1144102805)
        Me.DetailGroupControl.Size = New System.Drawing.Size(519, 268)
        Me.DetailGroupControl.TabIndex = 56
        Me.DetailGroupControl.Text = CallerVerifier.GetString2(-1144241436)
        '
        'DetailButtonPanel
        '
        Me.DetailButtonPanel.Controls.Add(Me.DeleteDetailRowButton)
        Me.DetailButtonPanel.Controls.Add(Me.SaveDetailRowsButton)
        Me.DetailButtonPanel.Controls.Add(Me.AddDetailRowButton)
        Me.DetailButtonPanel.Location = New System.Drawing.Point(5, 239)
        Me.DetailButtonPanel.Name = CallerVerifier.GetString2(-1144241210)
        Me.DetailButtonPanel.Size = New System.Drawing.Size(82, 24)
        Me.DetailButtonPanel.TabIndex = 41
        '
        'DeleteDetailRowButton
        '
        Me.DeleteDetailRowButton.Image = ImageResources.BitmapResource008()
        Me.DeleteDetailRowButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DeleteDetailRowButton.Location = New System.Drawing.Point(52, 0)
        Me.DeleteDetailRowButton.Name = CallerVerifier.GetString2(-1144241238)
        Me.DeleteDetailRowButton.Size = New System.Drawing.Size(26, 23)
        Me.DeleteDetailRowButton.TabIndex = 44
        Me.DeleteDetailRowButton.Text = CallerVerifier.GetString2(-1144024499)
        Me.DeleteDetailRowButton.ToolTip = CallerVerifier.GetString2(-1144242026)
        '
        'SaveDetailRowsButton
        '
        Me.SaveDetailRowsButton.Image = ImageResources.BitmapResource011()
        Me.SaveDetailRowsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SaveDetailRowsButton.Location = New System.Drawing.Point(26, 0)
        Me.SaveDetailRowsButton.Name = CallerVerifier.GetString2(-1144241244)
        Me.SaveDetailRowsButton.Size = New System.Drawing.Size(26, 23)
        Me.SaveDetailRowsButton.TabIndex = 43
        Me.SaveDetailRowsButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.SaveDetailRowsButton.ToolTip = CallerVerifier.GetString2(-1144242120)
        '
        'AddDetailRowButton
        '
        Me.AddDetailRowButton.Image = ImageResources.GetBitmap303()
        Me.AddDetailRowButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddDetailRowButton.Location = New System.Drawing.Point(0, 0)
        Me.AddDetailRowButton.Name = CallerVerifier.GetString2(-1144241232)
        Me.AddDetailRowButton.Size = New System.Drawing.Size(26, 23)
        Me.AddDetailRowButton.TabIndex = 42
        Me.AddDetailRowButton.Text = CallerVerifier.GetString2(-1144241714)
        Me.AddDetailRowButton.ToolTip = CallerVerifier.GetString2(-1144241705)
        '
        'DetailGridControl
        '
        Me.DetailGridControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailGridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DetailGridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DetailGridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DetailGridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DetailGridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.DetailGridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.DetailGridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailGridControl.Location = New System.Drawing.Point(5, 24)
        Me.DetailGridControl.LookAndFeel.SkinName = CallerVerifier.GetString2(-1144291504)
        Me.DetailGridControl.MainView = Me.DetailGridView
        Me.DetailGridControl.Name = CallerVerifier.GetString2(-1144241267)
        Me.DetailGridControl.Size = New System.Drawing.Size(509, 212)
        Me.DetailGridControl.TabIndex = 39
        Me.DetailGridControl.UseEmbeddedNavigator = True
        Me.DetailGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailGridView})
        '
        'DetailGridView
        '
        Me.DetailGridView.GridControl = Me.DetailGridControl
        Me.DetailGridView.IndicatorWidth = 25
        Me.DetailGridView.Name = CallerVerifier.GetString2(-1144241249)
        Me.DetailGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DetailGridView.OptionsCustomization.AllowRowSizing = True
        Me.DetailGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DetailGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DetailGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DetailGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DetailGridView.OptionsView.RowAutoHeight = True
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'NotesTabPage
        '
        Me.NotesTabPage.Controls.Add(Me.NotesMemoEdit)
        Me.NotesTabPage.Name = CallerVerifier.GetString2(-1144237201)
        Me.NotesTabPage.Size = New System.Drawing.Size(791, 453)
        Me.NotesTabPage.Text = CallerVerifier.GetString2(-1144230783)
        '
        'NotesMemoEdit
        '
        Me.NotesMemoEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemoEdit.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemoEdit.MenuManager = Me.MainBarManager
        Me.NotesMemoEdit.Name = CallerVerifier.GetString2(-1144237197)
        Me.NotesMemoEdit.Size = New System.Drawing.Size(791, 453)
        Me.NotesMemoEdit.TabIndex = 33
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelistMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(154, 26)
        '
        'RelistMenuItem
        '
        Me.RelistMenuItem.Image = ImageResources.GetBitmap410()
        Me.RelistMenuItem.Name = CallerVerifier.GetString2(-1144241776)
        Me.RelistMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RelistMenuItem.Text = CallerVerifier.GetString2(-1144241833)
        '
        'RecordGridForm33
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 536)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142510466)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144745513)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SerialTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.GeneralTabPage.ResumeLayout(False)
        Me.GeneralTabPage.PerformLayout()
        CType(Me.ImagePictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePathTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailTabPage.ResumeLayout(False)
        CType(Me.DetailGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailGroupControl.ResumeLayout(False)
        CType(Me.DetailButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailButtonPanel.ResumeLayout(False)
        CType(Me.DetailGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NotesTabPage.ResumeLayout(False)
        CType(Me.NotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstRecordButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviousRecordButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NextRecordButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LastRecordButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents InfoStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PositionStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecordCountStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ExtraStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents NewRecordButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteRecordButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TemplateReportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SerialTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SerialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DeleteDetailRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveDetailRowsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddDetailRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DifferenceCalculatorButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NotesTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ReferenceDataButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveAsNewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditDialogButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RelistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecordDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RecordDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImagePictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BrowseImageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImagePathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ImagePathLabel As DevExpress.XtraEditors.LabelControl
End Class
