<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm11))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar5 = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem5 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem6 = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar6 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem48 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem7 = New DevExpress.XtraBars.BarCheckItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.Bar5, Me.Bar1, Me.Bar6, Me.Bar4})
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem7, Me.BarCheckItem5, Me.BarButtonItem3, Me.BarCheckItem4, Me.BarButtonItem6, Me.BarCheckItem1, Me.BarButtonItem7, Me.BarSubItem7, Me.BarCheckItem3, Me.BarCheckItem2, Me.BarSubItem3, Me.BarButtonItem10, Me.BarButtonItem14, Me.BarCheckItem6, Me.BarStaticItem1, Me.BarStaticItem2, Me.BarButtonItem1, Me.BarButtonItem9, Me.BarButtonItem13, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarSubItem2, Me.BarButtonItem35, Me.BarButtonItem28, Me.BarButtonItem48, Me.BarButtonItem27, Me.BarButtonItem39, Me.BarButtonItem40, Me.BarButtonItem42, Me.BarButtonItem43, Me.BarButtonItem33})
        Me.BarManager1.MainMenu = Me.Bar3
        Me.BarManager1.MaxItemId = 54
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.BarManager1.StatusBar = Me.Bar5
        '
        'Bar3
        '
        Me.Bar3.BarName = CallerVerifier.GetString2(-1144025303)
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem7)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = CallerVerifier.GetString2(-1144025303)
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = CallerVerifier.GetString2(-1144000099)
        Me.BarSubItem7.Id = 20
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem2)})
        Me.BarSubItem7.Name = CallerVerifier.GetString2(-1144292434)
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = CallerVerifier.GetString2(-1144292419)
        Me.BarSubItem3.Id = 23
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14)})
        Me.BarSubItem3.Name = CallerVerifier.GetString2(-1144292478)
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = CallerVerifier.GetString2(-1144292458)
        Me.BarButtonItem10.Id = 24
        Me.BarButtonItem10.Name = CallerVerifier.GetString2(-1144292515)
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = CallerVerifier.GetString2(-1144292550)
        Me.BarButtonItem14.Id = 25
        Me.BarButtonItem14.Name = CallerVerifier.GetString2(-1144292125)
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.BindableChecked = True
        Me.BarCheckItem2.Caption = CallerVerifier.GetString2(-1144292152)
        Me.BarCheckItem2.Checked = True
        Me.BarCheckItem2.Id = 22
        Me.BarCheckItem2.Name = CallerVerifier.GetString2(-1144292191)
        '
        'Bar5
        '
        Me.Bar5.BarName = CallerVerifier.GetString2(-1144024158)
        Me.Bar5.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar5.OptionsBar.AllowQuickCustomization = False
        Me.Bar5.OptionsBar.DrawDragBorder = False
        Me.Bar5.OptionsBar.UseWholeRow = True
        Me.Bar5.Text = CallerVerifier.GetString2(-1144024158)
        Me.Bar5.Visible = False
        '
        'Bar1
        '
        Me.Bar1.BarName = CallerVerifier.GetString2(-1144292212)
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem5, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem6)})
        Me.Bar1.Text = CallerVerifier.GetString2(-1144292212)
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = CallerVerifier.GetString2(-1144202452)
        Me.BarButtonItem3.Id = 7
        Me.BarButtonItem3.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem3.Name = CallerVerifier.GetString2(-1144202443)
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.BindableChecked = True
        Me.BarCheckItem3.Caption = CallerVerifier.GetString2(-1144292194)
        Me.BarCheckItem3.Checked = True
        Me.BarCheckItem3.Id = 21
        Me.BarCheckItem3.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.BarCheckItem3.Name = CallerVerifier.GetString2(-1144292253)
        Me.BarCheckItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem5
        '
        Me.BarCheckItem5.AllowRightClickInMenu = False
        Me.BarCheckItem5.Caption = CallerVerifier.GetString2(-1144202466)
        Me.BarCheckItem5.Id = 5
        Me.BarCheckItem5.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BarCheckItem5.Name = CallerVerifier.GetString2(-1144202011)
        Me.BarCheckItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem4
        '
        Me.BarCheckItem4.Caption = CallerVerifier.GetString2(-1144202038)
        Me.BarCheckItem4.Id = 8
        Me.BarCheckItem4.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BarCheckItem4.Name = CallerVerifier.GetString2(-1144202017)
        Me.BarCheckItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = CallerVerifier.GetString2(-1144292277)
        Me.BarButtonItem7.Id = 16
        Me.BarButtonItem7.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.BarButtonItem7.Name = CallerVerifier.GetString2(-1144292258)
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = CallerVerifier.GetString2(-1144233559)
        Me.BarCheckItem1.Id = 14
        Me.BarCheckItem1.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.BarCheckItem1.Name = CallerVerifier.GetString2(-1144292316)
        Me.BarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = CallerVerifier.GetString2(-1144292419)
        Me.BarButtonItem6.Id = 12
        Me.BarButtonItem6.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.BarButtonItem6.Name = CallerVerifier.GetString2(-1144292339)
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem6
        '
        Me.BarCheckItem6.Caption = CallerVerifier.GetString2(-1144292330)
        Me.BarCheckItem6.Id = 26
        Me.BarCheckItem6.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.BarCheckItem6.Name = CallerVerifier.GetString2(-1144291889)
        Me.BarCheckItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar6
        '
        Me.Bar6.BarName = CallerVerifier.GetString2(-1144291928)
        Me.Bar6.DockCol = 0
        Me.Bar6.DockRow = 3
        Me.Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar6.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.Bar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2, True)})
        Me.Bar6.OptionsBar.AllowQuickCustomization = False
        Me.Bar6.Text = CallerVerifier.GetString2(-1144218070)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = CallerVerifier.GetString2(-1144320597)
        Me.BarStaticItem1.Id = 30
        Me.BarStaticItem1.Name = CallerVerifier.GetString2(-1144233763)
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = CallerVerifier.GetString2(-1144099316)
        Me.BarStaticItem2.Id = 31
        Me.BarStaticItem2.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BarStaticItem2.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItem2.Name = CallerVerifier.GetString2(-1144291986)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = CallerVerifier.GetString2(-1143128705)
        Me.BarButtonItem1.Id = 32
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.BarButtonItem1.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem1.Name = CallerVerifier.GetString2(-1144022548)
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = CallerVerifier.GetString2(-1144333300)
        Me.BarSubItem2.Id = 37
        Me.BarSubItem2.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem28), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem48), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem27, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem39, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem40), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem42, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem43), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem35), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem33, True)})
        Me.BarSubItem2.Name = CallerVerifier.GetString2(-1144023530)
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = CallerVerifier.GetString2(-1143164342)
        Me.BarButtonItem28.Id = 46
        Me.BarButtonItem28.ImageOptions.Image = ImageResources.GetBitmap463()
        Me.BarButtonItem28.Name = CallerVerifier.GetString2(-1144022242)
        Me.BarButtonItem28.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItem28.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem48
        '
        Me.BarButtonItem48.Caption = CallerVerifier.GetString2(-1143128798)
        Me.BarButtonItem48.Id = 47
        Me.BarButtonItem48.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.BarButtonItem48.Name = CallerVerifier.GetString2(-1144021811)
        Me.BarButtonItem48.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = CallerVerifier.GetString2(-1144022772)
        Me.BarButtonItem27.Id = 48
        Me.BarButtonItem27.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.BarButtonItem27.Name = CallerVerifier.GetString2(-1144023519)
        Me.BarButtonItem27.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem39
        '
        Me.BarButtonItem39.Caption = CallerVerifier.GetString2(-1144056960)
        Me.BarButtonItem39.Id = 49
        Me.BarButtonItem39.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.BarButtonItem39.Name = CallerVerifier.GetString2(-1144022717)
        Me.BarButtonItem39.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem40
        '
        Me.BarButtonItem40.Caption = CallerVerifier.GetString2(-1144057052)
        Me.BarButtonItem40.Id = 50
        Me.BarButtonItem40.Name = CallerVerifier.GetString2(-1144021533)
        '
        'BarButtonItem42
        '
        Me.BarButtonItem42.Caption = CallerVerifier.GetString2(-1144292087)
        Me.BarButtonItem42.Id = 51
        Me.BarButtonItem42.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.BarButtonItem42.Name = CallerVerifier.GetString2(-1144021333)
        Me.BarButtonItem42.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem43
        '
        Me.BarButtonItem43.Caption = CallerVerifier.GetString2(-1144291612)
        Me.BarButtonItem43.Id = 52
        Me.BarButtonItem43.Name = CallerVerifier.GetString2(-1144021351)
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = CallerVerifier.GetString2(-1144022477)
        Me.BarButtonItem35.Id = 39
        Me.BarButtonItem35.Name = CallerVerifier.GetString2(-1144022848)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143133307)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItem35.SuperTip = SuperToolTip1
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = CallerVerifier.GetString2(-1144024114)
        Me.BarButtonItem33.Id = 53
        Me.BarButtonItem33.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.BarButtonItem33.Name = CallerVerifier.GetString2(-1144021405)
        Me.BarButtonItem33.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar4
        '
        Me.Bar4.BarName = CallerVerifier.GetString2(-1144292039)
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 2
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18)})
        Me.Bar4.Text = CallerVerifier.GetString2(-1144292039)
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = CallerVerifier.GetString2(-1144056960)
        Me.BarButtonItem9.Id = 33
        Me.BarButtonItem9.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.BarButtonItem9.Name = CallerVerifier.GetString2(-1144023410)
        Me.BarButtonItem9.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = CallerVerifier.GetString2(-1144057052)
        Me.BarButtonItem13.Id = 34
        Me.BarButtonItem13.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.BarButtonItem13.Name = CallerVerifier.GetString2(-1144023365)
        Me.BarButtonItem13.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = CallerVerifier.GetString2(-1144292087)
        Me.BarButtonItem17.Id = 35
        Me.BarButtonItem17.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.BarButtonItem17.Name = CallerVerifier.GetString2(-1144023296)
        Me.BarButtonItem17.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = CallerVerifier.GetString2(-1144291612)
        Me.BarButtonItem18.Id = 36
        Me.BarButtonItem18.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.BarButtonItem18.Name = CallerVerifier.GetString2(-1144022996)
        Me.BarButtonItem18.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(981, 105)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 662)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(981, 20)
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 105)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 557)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(981, 105)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 557)
        '
        'BarCheckItem7
        '
        Me.BarCheckItem7.Caption = CallerVerifier.GetString2(-1144201643)
        Me.BarCheckItem7.Id = 1
        Me.BarCheckItem7.Name = CallerVerifier.GetString2(-1144201694)
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = CallerVerifier.GetString2(-1144291671)
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem3, Me.ToolStripSeparator4, Me.ToolStripMenuItem8, Me.ToolStripSeparator1, Me.ToolStripMenuItem1, Me.ToolStripMenuItem4, Me.ToolStripSeparator2, Me.ToolStripMenuItem7, Me.ToolStripMenuItem6, Me.ToolStripSeparator3, Me.ToolStripMenuItem13, Me.ToolStripSeparator5, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = CallerVerifier.GetString2(-1144102331)
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(211, 232)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = ImageResources.GetBitmap473()
        Me.ToolStripMenuItem5.Name = CallerVerifier.GetString2(-1143128803)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem5.Text = CallerVerifier.GetString2(-1143164342)
        Me.ToolStripMenuItem5.Visible = False
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = ImageResources.GetBitmap1072()
        Me.ToolStripMenuItem3.Name = CallerVerifier.GetString2(-1143174846)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem3.Text = CallerVerifier.GetString2(-1143128798)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = CallerVerifier.GetString2(-1144056839)
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = ImageResources.BitmapResource024()
        Me.ToolStripMenuItem8.Name = CallerVerifier.GetString2(-1144914424)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem8.Text = CallerVerifier.GetString2(-1144022772)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = CallerVerifier.GetString2(-1144057260)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = ImageResources.GetBitmap133()
        Me.ToolStripMenuItem1.Name = CallerVerifier.GetString2(-1144056889)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem1.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = CallerVerifier.GetString2(-1144056991)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem4.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = CallerVerifier.GetString2(-1144057722)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = ImageResources.GetBitmap1123()
        Me.ToolStripMenuItem7.Name = CallerVerifier.GetString2(-1144291827)
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem7.Text = CallerVerifier.GetString2(-1144292087)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = CallerVerifier.GetString2(-1144291368)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem6.Text = CallerVerifier.GetString2(-1144291612)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = CallerVerifier.GetString2(-1144911755)
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = CallerVerifier.GetString2(-1143132259)
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem13.Text = CallerVerifier.GetString2(-1144022477)
        Me.ToolStripMenuItem13.ToolTipText = CallerVerifier.GetString2(-1143133307)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = CallerVerifier.GetString2(-1144911977)
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = ImageResources.GetBitmap0142()
        Me.ToolStripMenuItem2.Name = CallerVerifier.GetString2(-1144291475)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem2.Text = CallerVerifier.GetString2(-1144024114)
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = CallerVerifier.GetString2(-1144202452)
        Me.BarButtonItem5.Id = 7
        Me.BarButtonItem5.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem5.Name = CallerVerifier.GetString2(-1144024000)
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridControl2
        '
        Me.GridControl2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl2.Location = New System.Drawing.Point(0, 105)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = CallerVerifier.GetString2(-1144058852)
        Me.GridControl2.Size = New System.Drawing.Size(981, 557)
        Me.GridControl2.TabIndex = 10
        Me.GridControl2.UseEmbeddedNavigator = True
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.ColumnPanelRowHeight = 40
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.IndicatorWidth = 45
        Me.GridView2.Name = CallerVerifier.GetString2(-1144057057)
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.GridView2.OptionsCustomization.AllowRowSizing = True
        Me.GridView2.OptionsFind.AlwaysVisible = True
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        '
        'RecordGridForm11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 682)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl2)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142934313)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143616951)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142934373)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem5 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar5 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItem7 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarSubItem7 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem6 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bar6 As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem43 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
End Class
