Partial Class ConfigurationForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigurationForm))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl9 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl10 = New DevExpress.XtraBars.BarDockControl()
        Me.OpenFileDialog11 = New System.Windows.Forms.OpenFileDialog()
        Me.BehaviorManager12 = New DevExpress.Utils.Behaviors.BehaviorManager(Me._components)
        Me.XtraTabControl13 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage14 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupPanel = New DevExpress.XtraEditors.GroupControl()
        Me.BorderColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.BorderLabel = New System.Windows.Forms.Label()
        Me.HeaderColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.RowColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.RowLabel = New System.Windows.Forms.Label()
        Me.AlternateColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.AlternateLabel = New System.Windows.Forms.Label()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit57 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit53 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit55 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit51 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit49 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl46 = New DevExpress.XtraEditors.GroupControl()
        Me.LookUpEdit17 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit15 = New DevExpress.XtraEditors.MemoEdit()
        Me.LookUpEdit19 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit21 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit41 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit27 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit23 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit31 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit25 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit32 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit39 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit34 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit37 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit36 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl47 = New DevExpress.XtraEditors.GroupControl()
        Me.LookUpEdit45 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit43 = New DevExpress.XtraEditors.LookUpEdit()
        Me.XtraTabPage58 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl59 = New DevExpress.XtraGrid.GridControl()
        Me.GridView60 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage61 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEdit84 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpSource = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl62 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit63 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit65 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit67 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit73 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit75 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit77 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit79 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit81 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl13.SuspendLayout()
        Me.XtraTabPage14.SuspendLayout()
        CType(Me.GroupPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel.SuspendLayout()
        CType(Me.BorderColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlternateColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit57.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit55.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit49.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl46.SuspendLayout()
        CType(Me.LookUpEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit41.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl47.SuspendLayout()
        CType(Me.LookUpEdit45.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage58.SuspendLayout()
        CType(Me.GridControl59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView60, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage61.SuspendLayout()
        CType(Me.CheckedComboBoxEdit84.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl62, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl62.SuspendLayout()
        CType(Me.TextEdit63.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit65.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit67.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit69.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit71.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit73.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit75.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit77.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit79.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit81.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3, Me.Bar4})
        Me.BarManager1.DockControls.Add(Me.BarDockControl7)
        Me.BarManager1.DockControls.Add(Me.BarDockControl8)
        Me.BarManager1.DockControls.Add(Me.BarDockControl9)
        Me.BarManager1.DockControls.Add(Me.BarDockControl10)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem5, Me.BarButtonItem6})
        Me.BarManager1.MainMenu = Me.Bar3
        Me.BarManager1.MaxItemId = 6
        Me.BarManager1.StatusBar = Me.Bar4
        '
        'Bar2
        '
        Me.Bar2.BarName = CallerVerifier.GetString2(-1144329550)
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 1
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.Text = CallerVerifier.GetString2(-1144329550)
        Me.Bar2.Visible = False
        '
        'Bar3
        '
        Me.Bar3.BarName = CallerVerifier.GetString2(-1144025303)
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = CallerVerifier.GetString2(-1144025303)
        '
        'Bar4
        '
        Me.Bar4.BarName = CallerVerifier.GetString2(-1144024158)
        Me.Bar4.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = CallerVerifier.GetString2(-1144024158)
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = CallerVerifier.GetString2(-1144025067)
        Me.BarButtonItem5.Id = 0
        Me.BarButtonItem5.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.BarButtonItem5.Name = CallerVerifier.GetString2(-1144205561)
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = CallerVerifier.GetString2(-1144011280)
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.BarButtonItem6.Name = CallerVerifier.GetString2(-1144205077)
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl7.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl7.Manager = Me.BarManager1
        Me.BarDockControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl7.Size = New System.Drawing.Size(1067, 41)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl8.Location = New System.Drawing.Point(0, 635)
        Me.BarDockControl8.Manager = Me.BarManager1
        Me.BarDockControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl8.Size = New System.Drawing.Size(1067, 32)
        '
        'BarDockControl9
        '
        Me.BarDockControl9.CausesValidation = False
        Me.BarDockControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl9.Location = New System.Drawing.Point(0, 41)
        Me.BarDockControl9.Manager = Me.BarManager1
        Me.BarDockControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl9.Size = New System.Drawing.Size(0, 594)
        '
        'BarDockControl10
        '
        Me.BarDockControl10.CausesValidation = False
        Me.BarDockControl10.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl10.Location = New System.Drawing.Point(1067, 41)
        Me.BarDockControl10.Manager = Me.BarManager1
        Me.BarDockControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl10.Size = New System.Drawing.Size(0, 594)
        '
        'OpenFileDialog11
        '
        Me.OpenFileDialog11.RestoreDirectory = True
        '
        'XtraTabControl13
        '
        Me.XtraTabControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl13.Location = New System.Drawing.Point(0, 41)
        Me.XtraTabControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabControl13.Name = CallerVerifier.GetString2(-1144059658)
        Me.XtraTabControl13.SelectedTabPage = Me.XtraTabPage14
        Me.XtraTabControl13.Size = New System.Drawing.Size(1067, 594)
        Me.XtraTabControl13.TabIndex = 4
        Me.XtraTabControl13.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage14, Me.XtraTabPage58, Me.XtraTabPage61})
        '
        'XtraTabPage14
        '
        Me.XtraTabPage14.Controls.Add(Me.SearchLabel)
        Me.XtraTabPage14.Controls.Add(Me.SearchLookUp)
        Me.XtraTabPage14.Controls.Add(Me.GroupPanel)
        Me.XtraTabPage14.Controls.Add(Me.LabelControl56)
        Me.XtraTabPage14.Controls.Add(Me.LookUpEdit57)
        Me.XtraTabPage14.Controls.Add(Me.LabelControl52)
        Me.XtraTabPage14.Controls.Add(Me.LookUpEdit53)
        Me.XtraTabPage14.Controls.Add(Me.LabelControl54)
        Me.XtraTabPage14.Controls.Add(Me.LookUpEdit55)
        Me.XtraTabPage14.Controls.Add(Me.LabelControl50)
        Me.XtraTabPage14.Controls.Add(Me.LookUpEdit51)
        Me.XtraTabPage14.Controls.Add(Me.LabelControl48)
        Me.XtraTabPage14.Controls.Add(Me.LookUpEdit49)
        Me.XtraTabPage14.Controls.Add(Me.GroupControl46)
        Me.XtraTabPage14.Controls.Add(Me.GroupControl47)
        Me.XtraTabPage14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage14.Name = CallerVerifier.GetString2(-1144232168)
        Me.XtraTabPage14.Size = New System.Drawing.Size(1065, 564)
        Me.XtraTabPage14.Text = CallerVerifier.GetString2(-1144205786)
        '
        'GroupPanel
        '
        Me.GroupPanel.Controls.Add(Me.BorderColorEdit)
        Me.GroupPanel.Controls.Add(Me.BorderLabel)
        Me.GroupPanel.Controls.Add(Me.HeaderColorEdit)
        Me.GroupPanel.Controls.Add(Me.HeaderLabel)
        Me.GroupPanel.Controls.Add(Me.RowColorEdit)
        Me.GroupPanel.Controls.Add(Me.RowLabel)
        Me.GroupPanel.Controls.Add(Me.AlternateColorEdit)
        Me.GroupPanel.Controls.Add(Me.AlternateLabel)
        Me.GroupPanel.Location = New System.Drawing.Point(685, 384)
        Me.GroupPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupPanel.Name = CallerVerifier.GetString2(-1144059326)
        Me.GroupPanel.Size = New System.Drawing.Size(360, 155)
        Me.GroupPanel.TabIndex = 627
        Me.GroupPanel.Text = CallerVerifier.GetString2(-1144889325)
        '
        'BorderColorEdit
        '
        Me.BorderColorEdit.EditValue = System.Drawing.Color.Plum
        Me.BorderColorEdit.Location = New System.Drawing.Point(204, 123)
        Me.BorderColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BorderColorEdit.Name = CallerVerifier.GetString2(-1142031226)
        Me.BorderColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BorderColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BorderColorEdit.Size = New System.Drawing.Size(142, 20)
        Me.BorderColorEdit.TabIndex = 281
        '
        'BorderLabel
        '
        Me.BorderLabel.AutoSize = True
        Me.BorderLabel.Location = New System.Drawing.Point(23, 126)
        Me.BorderLabel.Name = CallerVerifier.GetString2(-1144327460)
        Me.BorderLabel.Size = New System.Drawing.Size(126, 17)
        Me.BorderLabel.TabIndex = 282
        Me.BorderLabel.Text = CallerVerifier.GetString2(-1142031257)
        '
        'HeaderColorEdit
        '
        Me.HeaderColorEdit.EditValue = System.Drawing.Color.Salmon
        Me.HeaderColorEdit.Location = New System.Drawing.Point(204, 94)
        Me.HeaderColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HeaderColorEdit.Name = CallerVerifier.GetString2(-1142031270)
        Me.HeaderColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HeaderColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HeaderColorEdit.Size = New System.Drawing.Size(142, 20)
        Me.HeaderColorEdit.TabIndex = 279
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(23, 96)
        Me.HeaderLabel.Name = CallerVerifier.GetString2(-1144327548)
        Me.HeaderLabel.Size = New System.Drawing.Size(153, 17)
        Me.HeaderLabel.TabIndex = 280
        Me.HeaderLabel.Text = CallerVerifier.GetString2(-1142031323)
        '
        'RowColorEdit
        '
        Me.RowColorEdit.EditValue = System.Drawing.Color.LightGreen
        Me.RowColorEdit.Location = New System.Drawing.Point(204, 64)
        Me.RowColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RowColorEdit.Name = CallerVerifier.GetString2(-1142031344)
        Me.RowColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RowColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RowColorEdit.Size = New System.Drawing.Size(142, 20)
        Me.RowColorEdit.TabIndex = 277
        '
        'RowLabel
        '
        Me.RowLabel.AutoSize = True
        Me.RowLabel.Location = New System.Drawing.Point(23, 66)
        Me.RowLabel.Name = CallerVerifier.GetString2(-1144059376)
        Me.RowLabel.Size = New System.Drawing.Size(155, 17)
        Me.RowLabel.TabIndex = 278
        Me.RowLabel.Text = CallerVerifier.GetString2(-1142030861)
        '
        'AlternateColorEdit
        '
        Me.AlternateColorEdit.EditValue = System.Drawing.Color.Lavender
        Me.AlternateColorEdit.Location = New System.Drawing.Point(204, 34)
        Me.AlternateColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AlternateColorEdit.Name = CallerVerifier.GetString2(-1142030930)
        Me.AlternateColorEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AlternateColorEdit.Properties.Appearance.Options.UseFont = True
        Me.AlternateColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.AlternateColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AlternateColorEdit.Size = New System.Drawing.Size(142, 22)
        Me.AlternateColorEdit.TabIndex = 275
        '
        'AlternateLabel
        '
        Me.AlternateLabel.AutoSize = True
        Me.AlternateLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AlternateLabel.Location = New System.Drawing.Point(23, 37)
        Me.AlternateLabel.Name = CallerVerifier.GetString2(-1144058882)
        Me.AlternateLabel.Size = New System.Drawing.Size(180, 17)
        Me.AlternateLabel.TabIndex = 276
        Me.AlternateLabel.Text = CallerVerifier.GetString2(-1142030966)
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl56.Location = New System.Drawing.Point(9, 441)
        Me.LabelControl56.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl56.Name = CallerVerifier.GetString2(-1144229393)
        Me.LabelControl56.Size = New System.Drawing.Size(85, 17)
        Me.LabelControl56.TabIndex = 626
        Me.LabelControl56.Text = CallerVerifier.GetString2(-1142030979)
        '
        'LookUpEdit57
        '
        Me.LookUpEdit57.Location = New System.Drawing.Point(152, 437)
        Me.LookUpEdit57.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit57.MenuManager = Me.BarManager1
        Me.LookUpEdit57.Name = CallerVerifier.GetString2(-1142031010)
        Me.LookUpEdit57.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit57.Properties.NullText = ""
        Me.LookUpEdit57.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit57.TabIndex = 625
        '
        'LabelControl52
        '
        Me.LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl52.Location = New System.Drawing.Point(552, 356)
        Me.LabelControl52.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl52.Name = CallerVerifier.GetString2(-1144232913)
        Me.LabelControl52.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl52.TabIndex = 624
        Me.LabelControl52.Text = CallerVerifier.GetString2(-1144152407)
        '
        'LookUpEdit53
        '
        Me.LookUpEdit53.Location = New System.Drawing.Point(685, 352)
        Me.LookUpEdit53.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit53.MenuManager = Me.BarManager1
        Me.LookUpEdit53.Name = CallerVerifier.GetString2(-1142031070)
        Me.LookUpEdit53.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit53.Properties.NullText = ""
        Me.LookUpEdit53.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144231428))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LookUpEdit53.SuperTip = SuperToolTip1
        Me.LookUpEdit53.TabIndex = 623
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Location = New System.Drawing.Point(552, 324)
        Me.LabelControl54.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl54.Name = CallerVerifier.GetString2(-1144226502)
        Me.LabelControl54.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl54.TabIndex = 622
        Me.LabelControl54.Text = CallerVerifier.GetString2(-1144368563)
        '
        'LookUpEdit55
        '
        Me.LookUpEdit55.Location = New System.Drawing.Point(685, 320)
        Me.LookUpEdit55.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit55.MenuManager = Me.BarManager1
        Me.LookUpEdit55.Name = CallerVerifier.GetString2(-1142031096)
        Me.LookUpEdit55.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit55.Properties.NullText = ""
        Me.LookUpEdit55.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.LookUpEdit55.SuperTip = SuperToolTip2
        Me.LookUpEdit55.TabIndex = 621
        '
        'LabelControl50
        '
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl50.Location = New System.Drawing.Point(552, 292)
        Me.LabelControl50.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl50.Name = CallerVerifier.GetString2(-1144232486)
        Me.LabelControl50.Size = New System.Drawing.Size(39, 16)
        Me.LabelControl50.TabIndex = 620
        Me.LabelControl50.Text = CallerVerifier.GetString2(-1144892298)
        '
        'LookUpEdit51
        '
        Me.LookUpEdit51.Location = New System.Drawing.Point(685, 288)
        Me.LookUpEdit51.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit51.MenuManager = Me.BarManager1
        Me.LookUpEdit51.Name = CallerVerifier.GetString2(-1142031086)
        Me.LookUpEdit51.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit51.Properties.NullText = ""
        Me.LookUpEdit51.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.LookUpEdit51.SuperTip = SuperToolTip3
        Me.LookUpEdit51.TabIndex = 619
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl48.Location = New System.Drawing.Point(9, 409)
        Me.LabelControl48.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl48.Name = CallerVerifier.GetString2(-1144233310)
        Me.LabelControl48.Size = New System.Drawing.Size(87, 17)
        Me.LabelControl48.TabIndex = 618
        Me.LabelControl48.Text = CallerVerifier.GetString2(-1142030619)
        '
        'LookUpEdit49
        '
        Me.LookUpEdit49.Location = New System.Drawing.Point(152, 405)
        Me.LookUpEdit49.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit49.MenuManager = Me.BarManager1
        Me.LookUpEdit49.Name = CallerVerifier.GetString2(-1142030650)
        Me.LookUpEdit49.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit49.Properties.NullText = ""
        Me.LookUpEdit49.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit49.TabIndex = 617
        '
        'GroupControl46
        '
        Me.GroupControl46.Controls.Add(Me.LookUpEdit17)
        Me.GroupControl46.Controls.Add(Me.LabelControl16)
        Me.GroupControl46.Controls.Add(Me.MemoEdit15)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit19)
        Me.GroupControl46.Controls.Add(Me.LabelControl18)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit21)
        Me.GroupControl46.Controls.Add(Me.LabelControl40)
        Me.GroupControl46.Controls.Add(Me.LabelControl20)
        Me.GroupControl46.Controls.Add(Me.TextEdit41)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit27)
        Me.GroupControl46.Controls.Add(Me.LabelControl28)
        Me.GroupControl46.Controls.Add(Me.LabelControl22)
        Me.GroupControl46.Controls.Add(Me.LabelControl29)
        Me.GroupControl46.Controls.Add(Me.LabelControl26)
        Me.GroupControl46.Controls.Add(Me.LabelControl30)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit23)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit31)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit25)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit32)
        Me.GroupControl46.Controls.Add(Me.LabelControl24)
        Me.GroupControl46.Controls.Add(Me.LabelControl33)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit39)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit34)
        Me.GroupControl46.Controls.Add(Me.LabelControl38)
        Me.GroupControl46.Controls.Add(Me.LabelControl35)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit37)
        Me.GroupControl46.Controls.Add(Me.LookUpEdit36)
        Me.GroupControl46.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl46.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl46.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupControl46.Size = New System.Drawing.Size(1042, 277)
        Me.GroupControl46.TabIndex = 615
        Me.GroupControl46.Text = CallerVerifier.GetString2(-1142030678)
        '
        'LookUpEdit17
        '
        Me.LookUpEdit17.Location = New System.Drawing.Point(148, 32)
        Me.LookUpEdit17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit17.MenuManager = Me.BarManager1
        Me.LookUpEdit17.Name = CallerVerifier.GetString2(-1142030711)
        Me.LookUpEdit17.Properties.BestFitRowCount = 100
        Me.LookUpEdit17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit17.Properties.DropDownRows = 10
        Me.LookUpEdit17.Properties.NullText = ""
        Me.LookUpEdit17.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit17.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit17.TabIndex = 585
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(6, 36)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = CallerVerifier.GetString2(-1144232473)
        Me.LabelControl16.Size = New System.Drawing.Size(120, 16)
        Me.LabelControl16.TabIndex = 586
        Me.LabelControl16.Text = CallerVerifier.GetString2(-1142030697)
        '
        'MemoEdit15
        '
        Me.MemoEdit15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit15.Location = New System.Drawing.Point(148, 238)
        Me.MemoEdit15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoEdit15.MenuManager = Me.BarManager1
        Me.MemoEdit15.Name = CallerVerifier.GetString2(-1144025557)
        Me.MemoEdit15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MemoEdit15.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.MemoEdit15.Properties.Appearance.Options.UseBackColor = True
        Me.MemoEdit15.Properties.MaxLength = 50
        Me.MemoEdit15.Size = New System.Drawing.Size(73, 23)
        Me.MemoEdit15.TabIndex = 584
        Me.MemoEdit15.Visible = False
        '
        'LookUpEdit19
        '
        Me.LookUpEdit19.Location = New System.Drawing.Point(148, 64)
        Me.LookUpEdit19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit19.MenuManager = Me.BarManager1
        Me.LookUpEdit19.Name = CallerVerifier.GetString2(-1142030772)
        Me.LookUpEdit19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit19.Properties.NullText = ""
        Me.LookUpEdit19.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144180732))
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.LookUpEdit19.SuperTip = SuperToolTip4
        Me.LookUpEdit19.TabIndex = 587
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(6, 68)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl18.Name = CallerVerifier.GetString2(-1144232071)
        Me.LabelControl18.Size = New System.Drawing.Size(31, 16)
        Me.LabelControl18.TabIndex = 588
        Me.LabelControl18.Text = CallerVerifier.GetString2(-1144223305)
        '
        'LookUpEdit21
        '
        Me.LookUpEdit21.Location = New System.Drawing.Point(148, 96)
        Me.LookUpEdit21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit21.MenuManager = Me.BarManager1
        Me.LookUpEdit21.Name = CallerVerifier.GetString2(-1142030768)
        Me.LookUpEdit21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit21.Properties.DropDownRows = 10
        Me.LookUpEdit21.Properties.NullText = ""
        Me.LookUpEdit21.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit21.TabIndex = 589
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl40.Location = New System.Drawing.Point(511, 239)
        Me.LabelControl40.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl40.Name = CallerVerifier.GetString2(-1144226709)
        Me.LabelControl40.Size = New System.Drawing.Size(148, 17)
        Me.LabelControl40.TabIndex = 610
        Me.LabelControl40.Text = CallerVerifier.GetString2(-1142030810)
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Location = New System.Drawing.Point(6, 100)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl20.Name = CallerVerifier.GetString2(-1144102510)
        Me.LabelControl20.Size = New System.Drawing.Size(91, 16)
        Me.LabelControl20.TabIndex = 590
        Me.LabelControl20.Text = CallerVerifier.GetString2(-1144887187)
        '
        'TextEdit41
        '
        Me.TextEdit41.EditValue = CallerVerifier.GetString2(-1142030827)
        Me.TextEdit41.EnterMoveNextControl = True
        Me.TextEdit41.Location = New System.Drawing.Point(681, 235)
        Me.TextEdit41.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit41.MenuManager = Me.BarManager1
        Me.TextEdit41.Name = CallerVerifier.GetString2(-1142030367)
        Me.TextEdit41.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit41.Properties.Appearance.Options.UseFont = True
        Me.TextEdit41.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit41.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit41.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit41.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144344607), GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TextEdit41.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144011333))
        Me.TextEdit41.Size = New System.Drawing.Size(68, 24)
        Me.TextEdit41.TabIndex = 609
        '
        'LookUpEdit27
        '
        Me.LookUpEdit27.Location = New System.Drawing.Point(148, 139)
        Me.LookUpEdit27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit27.MenuManager = Me.BarManager1
        Me.LookUpEdit27.Name = CallerVerifier.GetString2(-1142030352)
        Me.LookUpEdit27.Properties.BestFitRowCount = 100
        Me.LookUpEdit27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit27.Properties.DropDownRows = 10
        Me.LookUpEdit27.Properties.NullText = ""
        Me.LookUpEdit27.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit27.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit27.TabIndex = 603
        '
        'LabelControl28
        '
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New System.Drawing.Point(511, 175)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl28.Name = CallerVerifier.GetString2(-1144056505)
        Me.LabelControl28.Size = New System.Drawing.Size(31, 16)
        Me.LabelControl28.TabIndex = 602
        Me.LabelControl28.Text = CallerVerifier.GetString2(-1144223305)
        '
        'LabelControl22
        '
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Location = New System.Drawing.Point(6, 207)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl22.Name = CallerVerifier.GetString2(-1144054149)
        Me.LabelControl22.Size = New System.Drawing.Size(91, 16)
        Me.LabelControl22.TabIndex = 608
        Me.LabelControl22.Text = CallerVerifier.GetString2(-1144887187)
        '
        'LabelControl29
        '
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Location = New System.Drawing.Point(511, 68)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl29.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelControl29.Size = New System.Drawing.Size(31, 16)
        Me.LabelControl29.TabIndex = 601
        Me.LabelControl29.Text = CallerVerifier.GetString2(-1144223305)
        '
        'LabelControl26
        '
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(6, 143)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl26.Name = CallerVerifier.GetString2(-1144226547)
        Me.LabelControl26.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl26.TabIndex = 604
        Me.LabelControl26.Text = CallerVerifier.GetString2(-1142030382)
        '
        'LabelControl30
        '
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(511, 207)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl30.Name = CallerVerifier.GetString2(-1144058806)
        Me.LabelControl30.Size = New System.Drawing.Size(91, 16)
        Me.LabelControl30.TabIndex = 600
        Me.LabelControl30.Text = CallerVerifier.GetString2(-1144887187)
        '
        'LookUpEdit23
        '
        Me.LookUpEdit23.Location = New System.Drawing.Point(148, 203)
        Me.LookUpEdit23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit23.MenuManager = Me.BarManager1
        Me.LookUpEdit23.Name = CallerVerifier.GetString2(-1142030449)
        Me.LookUpEdit23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit23.Properties.DropDownRows = 10
        Me.LookUpEdit23.Properties.NullText = ""
        Me.LookUpEdit23.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit23.TabIndex = 607
        '
        'LookUpEdit31
        '
        Me.LookUpEdit31.Location = New System.Drawing.Point(681, 203)
        Me.LookUpEdit31.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit31.MenuManager = Me.BarManager1
        Me.LookUpEdit31.Name = CallerVerifier.GetString2(-1142030447)
        Me.LookUpEdit31.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit31.Properties.DropDownRows = 10
        Me.LookUpEdit31.Properties.NullText = ""
        Me.LookUpEdit31.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit31.TabIndex = 599
        '
        'LookUpEdit25
        '
        Me.LookUpEdit25.Location = New System.Drawing.Point(148, 171)
        Me.LookUpEdit25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit25.MenuManager = Me.BarManager1
        Me.LookUpEdit25.Name = CallerVerifier.GetString2(-1142030469)
        Me.LookUpEdit25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit25.Properties.NullText = ""
        Me.LookUpEdit25.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.LookUpEdit25.SuperTip = SuperToolTip5
        Me.LookUpEdit25.TabIndex = 605
        '
        'LookUpEdit32
        '
        Me.LookUpEdit32.Location = New System.Drawing.Point(681, 171)
        Me.LookUpEdit32.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit32.MenuManager = Me.BarManager1
        Me.LookUpEdit32.Name = CallerVerifier.GetString2(-1142030525)
        Me.LookUpEdit32.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit32.Properties.NullText = ""
        Me.LookUpEdit32.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.LookUpEdit32.SuperTip = SuperToolTip6
        Me.LookUpEdit32.TabIndex = 598
        '
        'LabelControl24
        '
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(6, 175)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl24.Name = CallerVerifier.GetString2(-1144226722)
        Me.LabelControl24.Size = New System.Drawing.Size(31, 16)
        Me.LabelControl24.TabIndex = 606
        Me.LabelControl24.Text = CallerVerifier.GetString2(-1144223305)
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(511, 143)
        Me.LabelControl33.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl33.Name = CallerVerifier.GetString2(-1144058742)
        Me.LabelControl33.Size = New System.Drawing.Size(166, 16)
        Me.LabelControl33.TabIndex = 597
        Me.LabelControl33.Text = CallerVerifier.GetString2(-1144677144)
        '
        'LookUpEdit39
        '
        Me.LookUpEdit39.Location = New System.Drawing.Point(681, 32)
        Me.LookUpEdit39.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit39.MenuManager = Me.BarManager1
        Me.LookUpEdit39.Name = CallerVerifier.GetString2(-1142030549)
        Me.LookUpEdit39.Properties.BestFitRowCount = 100
        Me.LookUpEdit39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit39.Properties.DropDownRows = 10
        Me.LookUpEdit39.Properties.NullText = ""
        Me.LookUpEdit39.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit39.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit39.TabIndex = 591
        '
        'LookUpEdit34
        '
        Me.LookUpEdit34.Location = New System.Drawing.Point(681, 139)
        Me.LookUpEdit34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit34.MenuManager = Me.BarManager1
        Me.LookUpEdit34.Name = CallerVerifier.GetString2(-1142030540)
        Me.LookUpEdit34.Properties.BestFitRowCount = 100
        Me.LookUpEdit34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit34.Properties.DropDownRows = 10
        Me.LookUpEdit34.Properties.NullText = ""
        Me.LookUpEdit34.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit34.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit34.TabIndex = 596
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(511, 36)
        Me.LabelControl38.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl38.Name = CallerVerifier.GetString2(-1144102857)
        Me.LabelControl38.Size = New System.Drawing.Size(120, 16)
        Me.LabelControl38.TabIndex = 592
        Me.LabelControl38.Text = CallerVerifier.GetString2(-1144887471)
        '
        'LabelControl35
        '
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Location = New System.Drawing.Point(511, 100)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl35.Name = CallerVerifier.GetString2(-1144102443)
        Me.LabelControl35.Size = New System.Drawing.Size(91, 16)
        Me.LabelControl35.TabIndex = 595
        Me.LabelControl35.Text = CallerVerifier.GetString2(-1144887187)
        '
        'LookUpEdit37
        '
        Me.LookUpEdit37.Location = New System.Drawing.Point(681, 64)
        Me.LookUpEdit37.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit37.MenuManager = Me.BarManager1
        Me.LookUpEdit37.Name = CallerVerifier.GetString2(-1142030570)
        Me.LookUpEdit37.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit37.Properties.NullText = ""
        Me.LookUpEdit37.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.LookUpEdit37.SuperTip = SuperToolTip7
        Me.LookUpEdit37.TabIndex = 593
        '
        'LookUpEdit36
        '
        Me.LookUpEdit36.Location = New System.Drawing.Point(681, 96)
        Me.LookUpEdit36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit36.MenuManager = Me.BarManager1
        Me.LookUpEdit36.Name = CallerVerifier.GetString2(-1142046467)
        Me.LookUpEdit36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit36.Properties.DropDownRows = 10
        Me.LookUpEdit36.Properties.NullText = ""
        Me.LookUpEdit36.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit36.TabIndex = 594
        '
        'GroupControl47
        '
        Me.GroupControl47.Controls.Add(Me.LookUpEdit45)
        Me.GroupControl47.Controls.Add(Me.LabelControl44)
        Me.GroupControl47.Controls.Add(Me.LabelControl42)
        Me.GroupControl47.Controls.Add(Me.LookUpEdit43)
        Me.GroupControl47.Location = New System.Drawing.Point(3, 288)
        Me.GroupControl47.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl47.Name = CallerVerifier.GetString2(-1144004115)
        Me.GroupControl47.Size = New System.Drawing.Size(521, 110)
        Me.GroupControl47.TabIndex = 616
        Me.GroupControl47.Text = CallerVerifier.GetString2(-1142046522)
        '
        'LookUpEdit45
        '
        Me.LookUpEdit45.Location = New System.Drawing.Point(148, 32)
        Me.LookUpEdit45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit45.MenuManager = Me.BarManager1
        Me.LookUpEdit45.Name = CallerVerifier.GetString2(-1142046555)
        Me.LookUpEdit45.Properties.BestFitRowCount = 100
        Me.LookUpEdit45.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit45.Properties.DropDownRows = 10
        Me.LookUpEdit45.Properties.NullText = ""
        Me.LookUpEdit45.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit45.Size = New System.Drawing.Size(350, 22)
        Me.LookUpEdit45.TabIndex = 611
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl44.Appearance.Options.UseForeColor = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Location = New System.Drawing.Point(6, 36)
        Me.LabelControl44.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl44.Name = CallerVerifier.GetString2(-1144236224)
        Me.LabelControl44.Size = New System.Drawing.Size(118, 16)
        Me.LabelControl44.TabIndex = 612
        Me.LabelControl44.Text = CallerVerifier.GetString2(-1142046589)
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl42.Appearance.Options.UseForeColor = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl42.Location = New System.Drawing.Point(6, 68)
        Me.LabelControl42.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl42.Name = CallerVerifier.GetString2(-1144102543)
        Me.LabelControl42.Size = New System.Drawing.Size(31, 16)
        Me.LabelControl42.TabIndex = 614
        Me.LabelControl42.Text = CallerVerifier.GetString2(-1144223305)
        '
        'LookUpEdit43
        '
        Me.LookUpEdit43.Location = New System.Drawing.Point(148, 64)
        Me.LookUpEdit43.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit43.MenuManager = Me.BarManager1
        Me.LookUpEdit43.Name = CallerVerifier.GetString2(-1142046600)
        Me.LookUpEdit43.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit43.Properties.NullText = ""
        Me.LookUpEdit43.Size = New System.Drawing.Size(350, 22)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.LookUpEdit43.SuperTip = SuperToolTip8
        Me.LookUpEdit43.TabIndex = 613
        '
        'XtraTabPage58
        '
        Me.XtraTabPage58.Controls.Add(Me.GridControl59)
        Me.XtraTabPage58.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage58.Name = CallerVerifier.GetString2(-1142046644)
        Me.XtraTabPage58.Size = New System.Drawing.Size(1065, 564)
        Me.XtraTabPage58.Text = CallerVerifier.GetString2(-1142046635)
        '
        'GridControl59
        '
        Me.GridControl59.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl59.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl59.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl59.Location = New System.Drawing.Point(3, 4)
        Me.GridControl59.MainView = Me.GridView60
        Me.GridControl59.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl59.Name = CallerVerifier.GetString2(-1142046696)
        Me.GridControl59.Size = New System.Drawing.Size(722, 513)
        Me.GridControl59.TabIndex = 543
        Me.GridControl59.UseEmbeddedNavigator = True
        Me.GridControl59.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView60})
        '
        'GridView60
        '
        Me.GridView60.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView60.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView60.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView60.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView60.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView60.ColumnPanelRowHeight = 31
        Me.GridView60.DetailHeight = 431
        Me.GridView60.GridControl = Me.GridControl59
        Me.GridView60.Name = CallerVerifier.GetString2(-1142046229)
        Me.GridView60.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView60.OptionsSelection.MultiSelect = True
        Me.GridView60.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView60.OptionsView.EnableAppearanceOddRow = True
        Me.GridView60.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView60.OptionsView.RowAutoHeight = True
        Me.GridView60.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage61
        '
        Me.XtraTabPage61.Controls.Add(Me.LabelControl83)
        Me.XtraTabPage61.Controls.Add(Me.CheckedComboBoxEdit84)
        Me.XtraTabPage61.Controls.Add(Me.TitleLabel)
        Me.XtraTabPage61.Controls.Add(Me.LookUpSource)
        Me.XtraTabPage61.Controls.Add(Me.GroupControl62)
        Me.XtraTabPage61.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage61.Name = CallerVerifier.GetString2(-1142046235)
        Me.XtraTabPage61.Size = New System.Drawing.Size(1065, 564)
        Me.XtraTabPage61.Text = CallerVerifier.GetString2(-1142046263)
        '
        'LabelControl83
        '
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl83.Location = New System.Drawing.Point(675, 103)
        Me.LabelControl83.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl83.Name = CallerVerifier.GetString2(-1142990755)
        Me.LabelControl83.Size = New System.Drawing.Size(349, 16)
        Me.LabelControl83.TabIndex = 632
        Me.LabelControl83.Text = CallerVerifier.GetString2(-1142046304)
        '
        'CheckedComboBoxEdit84
        '
        Me.CheckedComboBoxEdit84.Location = New System.Drawing.Point(675, 127)
        Me.CheckedComboBoxEdit84.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckedComboBoxEdit84.Name = CallerVerifier.GetString2(-1142046423)
        Me.CheckedComboBoxEdit84.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit84.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.CheckedComboBoxEdit84.Properties.Appearance.Options.UseBackColor = True
        Me.CheckedComboBoxEdit84.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit84.Properties.DropDownRows = 14
        Me.CheckedComboBoxEdit84.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.CheckedComboBoxEdit84.Size = New System.Drawing.Size(377, 22)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.Text = CallerVerifier.GetString2(-1142046451)
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.CheckedComboBoxEdit84.SuperTip = SuperToolTip9
        Me.CheckedComboBoxEdit84.TabIndex = 631
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(675, 44)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144249862)
        Me.TitleLabel.Size = New System.Drawing.Size(296, 16)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.Text = CallerVerifier.GetString2(-1142046156)
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.TitleLabel.SuperTip = SuperToolTip10
        Me.TitleLabel.TabIndex = 630
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1142045932)
        '
        'LookUpSource
        '
        Me.LookUpSource.Location = New System.Drawing.Point(675, 68)
        Me.LookUpSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpSource.MenuManager = Me.BarManager1
        Me.LookUpSource.Name = CallerVerifier.GetString2(-1142045553)
        Me.LookUpSource.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.LookUpSource.Properties.Appearance.Options.UseBackColor = True
        Me.LookUpSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpSource.Properties.DropDownRows = 10
        Me.LookUpSource.Properties.NullText = ""
        Me.LookUpSource.Size = New System.Drawing.Size(320, 22)
        Me.LookUpSource.TabIndex = 629
        '
        'GroupControl62
        '
        Me.GroupControl62.Controls.Add(Me.TextEdit63)
        Me.GroupControl62.Controls.Add(Me.LabelControl64)
        Me.GroupControl62.Controls.Add(Me.TextEdit65)
        Me.GroupControl62.Controls.Add(Me.LabelControl66)
        Me.GroupControl62.Controls.Add(Me.TextEdit67)
        Me.GroupControl62.Controls.Add(Me.LabelControl68)
        Me.GroupControl62.Controls.Add(Me.TextEdit69)
        Me.GroupControl62.Controls.Add(Me.LabelControl70)
        Me.GroupControl62.Controls.Add(Me.TextEdit71)
        Me.GroupControl62.Controls.Add(Me.LabelControl72)
        Me.GroupControl62.Controls.Add(Me.TextEdit73)
        Me.GroupControl62.Controls.Add(Me.LabelControl74)
        Me.GroupControl62.Controls.Add(Me.TextEdit75)
        Me.GroupControl62.Controls.Add(Me.LabelControl76)
        Me.GroupControl62.Controls.Add(Me.TextEdit77)
        Me.GroupControl62.Controls.Add(Me.LabelControl78)
        Me.GroupControl62.Controls.Add(Me.TextEdit79)
        Me.GroupControl62.Controls.Add(Me.LabelControl80)
        Me.GroupControl62.Controls.Add(Me.TextEdit81)
        Me.GroupControl62.Controls.Add(Me.LabelControl82)
        Me.GroupControl62.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl62.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl62.Name = CallerVerifier.GetString2(-1142045552)
        Me.GroupControl62.Size = New System.Drawing.Size(665, 358)
        Me.GroupControl62.TabIndex = 0
        Me.GroupControl62.Text = CallerVerifier.GetString2(-1142992127)
        '
        'TextEdit63
        '
        Me.TextEdit63.Location = New System.Drawing.Point(245, 320)
        Me.TextEdit63.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit63.MenuManager = Me.BarManager1
        Me.TextEdit63.Name = CallerVerifier.GetString2(-1142045571)
        Me.TextEdit63.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit63.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit63.TabIndex = 75
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl64.Appearance.Options.UseForeColor = True
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl64.Location = New System.Drawing.Point(14, 324)
        Me.LabelControl64.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl64.Name = CallerVerifier.GetString2(-1144238256)
        Me.LabelControl64.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl64.TabIndex = 76
        Me.LabelControl64.Text = CallerVerifier.GetString2(-1142992450)
        '
        'TextEdit65
        '
        Me.TextEdit65.Location = New System.Drawing.Point(245, 288)
        Me.TextEdit65.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit65.MenuManager = Me.BarManager1
        Me.TextEdit65.Name = CallerVerifier.GetString2(-1142045625)
        Me.TextEdit65.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit65.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit65.TabIndex = 73
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl66.Appearance.Options.UseForeColor = True
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl66.Location = New System.Drawing.Point(14, 292)
        Me.LabelControl66.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl66.Name = CallerVerifier.GetString2(-1144238277)
        Me.LabelControl66.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl66.TabIndex = 74
        Me.LabelControl66.Text = CallerVerifier.GetString2(-1142992574)
        '
        'TextEdit67
        '
        Me.TextEdit67.Location = New System.Drawing.Point(245, 256)
        Me.TextEdit67.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit67.MenuManager = Me.BarManager1
        Me.TextEdit67.Name = CallerVerifier.GetString2(-1142045653)
        Me.TextEdit67.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit67.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit67.TabIndex = 71
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl68.Appearance.Options.UseForeColor = True
        Me.LabelControl68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl68.Location = New System.Drawing.Point(14, 260)
        Me.LabelControl68.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl68.Name = CallerVerifier.GetString2(-1144234108)
        Me.LabelControl68.Size = New System.Drawing.Size(145, 16)
        Me.LabelControl68.TabIndex = 72
        Me.LabelControl68.Text = CallerVerifier.GetString2(-1142992363)
        '
        'TextEdit69
        '
        Me.TextEdit69.Location = New System.Drawing.Point(245, 224)
        Me.TextEdit69.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit69.MenuManager = Me.BarManager1
        Me.TextEdit69.Name = CallerVerifier.GetString2(-1142045634)
        Me.TextEdit69.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit69.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit69.TabIndex = 69
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl70.Appearance.Options.UseForeColor = True
        Me.LabelControl70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl70.Location = New System.Drawing.Point(14, 228)
        Me.LabelControl70.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl70.Name = CallerVerifier.GetString2(-1144237137)
        Me.LabelControl70.Size = New System.Drawing.Size(152, 16)
        Me.LabelControl70.TabIndex = 70
        Me.LabelControl70.Text = CallerVerifier.GetString2(-1142992267)
        '
        'TextEdit71
        '
        Me.TextEdit71.Location = New System.Drawing.Point(245, 192)
        Me.TextEdit71.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit71.MenuManager = Me.BarManager1
        Me.TextEdit71.Name = CallerVerifier.GetString2(-1142045672)
        Me.TextEdit71.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit71.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit71.TabIndex = 67
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl72.Appearance.Options.UseForeColor = True
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl72.Location = New System.Drawing.Point(14, 196)
        Me.LabelControl72.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl72.Name = CallerVerifier.GetString2(-1144226958)
        Me.LabelControl72.Size = New System.Drawing.Size(150, 16)
        Me.LabelControl72.TabIndex = 68
        Me.LabelControl72.Text = CallerVerifier.GetString2(-1142045190)
        '
        'TextEdit73
        '
        Me.TextEdit73.Location = New System.Drawing.Point(245, 160)
        Me.TextEdit73.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit73.MenuManager = Me.BarManager1
        Me.TextEdit73.Name = CallerVerifier.GetString2(-1142045277)
        Me.TextEdit73.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit73.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit73.TabIndex = 65
        '
        'LabelControl74
        '
        Me.LabelControl74.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl74.Appearance.Options.UseForeColor = True
        Me.LabelControl74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl74.Location = New System.Drawing.Point(14, 164)
        Me.LabelControl74.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl74.Name = CallerVerifier.GetString2(-1144238190)
        Me.LabelControl74.Size = New System.Drawing.Size(142, 16)
        Me.LabelControl74.TabIndex = 66
        Me.LabelControl74.Text = CallerVerifier.GetString2(-1142992640)
        '
        'TextEdit75
        '
        Me.TextEdit75.Location = New System.Drawing.Point(245, 128)
        Me.TextEdit75.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit75.MenuManager = Me.BarManager1
        Me.TextEdit75.Name = CallerVerifier.GetString2(-1142045298)
        Me.TextEdit75.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit75.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit75.TabIndex = 63
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl76.Appearance.Options.UseForeColor = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl76.Location = New System.Drawing.Point(14, 132)
        Me.LabelControl76.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl76.Name = CallerVerifier.GetString2(-1144250186)
        Me.LabelControl76.Size = New System.Drawing.Size(140, 16)
        Me.LabelControl76.TabIndex = 64
        Me.LabelControl76.Text = CallerVerifier.GetString2(-1142992407)
        '
        'TextEdit77
        '
        Me.TextEdit77.Location = New System.Drawing.Point(245, 96)
        Me.TextEdit77.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit77.MenuManager = Me.BarManager1
        Me.TextEdit77.Name = CallerVerifier.GetString2(-1142045335)
        Me.TextEdit77.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit77.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.TextEdit77.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit77.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit77.TabIndex = 61
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl78.Appearance.Options.UseForeColor = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl78.Location = New System.Drawing.Point(14, 100)
        Me.LabelControl78.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl78.Name = CallerVerifier.GetString2(-1144240390)
        Me.LabelControl78.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl78.TabIndex = 62
        Me.LabelControl78.Text = CallerVerifier.GetString2(-1142045317)
        '
        'TextEdit79
        '
        Me.TextEdit79.Location = New System.Drawing.Point(245, 64)
        Me.TextEdit79.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit79.MenuManager = Me.BarManager1
        Me.TextEdit79.Name = CallerVerifier.GetString2(-1142045348)
        Me.TextEdit79.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit79.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.TextEdit79.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit79.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit79.TabIndex = 59
        '
        'LabelControl80
        '
        Me.LabelControl80.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl80.Appearance.Options.UseForeColor = True
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl80.Location = New System.Drawing.Point(14, 68)
        Me.LabelControl80.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl80.Name = CallerVerifier.GetString2(-1144250334)
        Me.LabelControl80.Size = New System.Drawing.Size(209, 16)
        Me.LabelControl80.TabIndex = 60
        Me.LabelControl80.Text = CallerVerifier.GetString2(-1142992780)
        '
        'TextEdit81
        '
        Me.TextEdit81.Location = New System.Drawing.Point(245, 32)
        Me.TextEdit81.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit81.MenuManager = Me.BarManager1
        Me.TextEdit81.Name = CallerVerifier.GetString2(-1142045383)
        Me.TextEdit81.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit81.Size = New System.Drawing.Size(406, 22)
        Me.TextEdit81.TabIndex = 57
        '
        'LabelControl82
        '
        Me.LabelControl82.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl82.Appearance.Options.UseForeColor = True
        Me.LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl82.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl82.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl82.Name = CallerVerifier.GetString2(-1144227817)
        Me.LabelControl82.Size = New System.Drawing.Size(98, 16)
        Me.LabelControl82.TabIndex = 58
        Me.LabelControl82.Text = CallerVerifier.GetString2(-1144921873)
        '
        'SearchLookUp
        '
        Me.SearchLookUp.EditValue = ""
        Me.SearchLookUp.Location = New System.Drawing.Point(153, 467)
        Me.SearchLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLookUp.MenuManager = Me.BarManager1
        Me.SearchLookUp.Name = CallerVerifier.GetString2(-1144597757)
        Me.SearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUp.Properties.NullText = ""
        Me.SearchLookUp.Properties.PopupView = Me.GridView
        Me.SearchLookUp.Size = New System.Drawing.Size(349, 22)
        Me.SearchLookUp.TabIndex = 628
        '
        'GridView
        '
        Me.GridView.DetailHeight = 431
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView.Name = CallerVerifier.GetString2(-1144343190)
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsFind.SearchInPreview = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'SearchLabel
        '
        Me.SearchLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchLabel.Appearance.Options.UseFont = True
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SearchLabel.Location = New System.Drawing.Point(9, 469)
        Me.SearchLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchLabel.Name = CallerVerifier.GetString2(-1144240917)
        Me.SearchLabel.Size = New System.Drawing.Size(109, 17)
        Me.SearchLabel.TabIndex = 629
        Me.SearchLabel.Text = CallerVerifier.GetString2(-1142045439)
        '
        'ConfigurationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 667)
        Me.Controls.Add(Me.XtraTabControl13)
        Me.Controls.Add(Me.BarDockControl9)
        Me.Controls.Add(Me.BarDockControl10)
        Me.Controls.Add(Me.BarDockControl8)
        Me.Controls.Add(Me.BarDockControl7)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142044956)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = CallerVerifier.GetString2(-1143616119)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142044964)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl13.ResumeLayout(False)
        Me.XtraTabPage14.ResumeLayout(False)
        Me.XtraTabPage14.PerformLayout()
        CType(Me.GroupPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel.ResumeLayout(False)
        Me.GroupPanel.PerformLayout()
        CType(Me.BorderColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlternateColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit57.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit49.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl46.ResumeLayout(False)
        Me.GroupControl46.PerformLayout()
        CType(Me.LookUpEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl47, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl47.ResumeLayout(False)
        Me.GroupControl47.PerformLayout()
        CType(Me.LookUpEdit45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage58.ResumeLayout(False)
        CType(Me.GridControl59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView60, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage61.ResumeLayout(False)
        Me.XtraTabPage61.PerformLayout()
        CType(Me.CheckedComboBoxEdit84.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl62, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl62.ResumeLayout(False)
        Me.GroupControl62.PerformLayout()
        CType(Me.TextEdit63.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit65.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit67.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit69.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit71.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit73.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit75.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit77.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit79.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit81.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
