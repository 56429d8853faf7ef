Partial NotInheritable Class MainForm14
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm14))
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
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.RemoveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AddButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EditButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetButton98 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetLabel90 = New DevExpress.XtraEditors.LabelControl()
        Me.GetGroup52 = New DevExpress.XtraEditors.GroupControl()
        Me.GetLabel58 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox60 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel62 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox64 = New DevExpress.XtraEditors.TextEdit()
        Me.SetLabel67 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox68 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel70 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox72 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel74 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox76 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel78 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox80 = New DevExpress.XtraEditors.TextEdit()
        Me.SetLabel83 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox84 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel54 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox56 = New DevExpress.XtraEditors.TextEdit()
        Me.MaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel02 = New DevExpress.XtraEditors.LabelControl()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShortCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LimitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OffsetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LimitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OffsetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExpiryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExpiryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriorityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ColorEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriorityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PreviewPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TagEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CommentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CommentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UrlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UrlLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetLabel92 = New DevExpress.XtraEditors.LabelControl()
        Me.CountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ListLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameCaptionLabel = New System.Windows.Forms.Label()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.SizeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WidthLabel = New System.Windows.Forms.Label()
        Me.WidthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeightLabel = New System.Windows.Forms.Label()
        Me.HeightEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DepthLabel = New System.Windows.Forms.Label()
        Me.DepthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetGrid86 = New DevExpress.XtraGrid.GridControl()
        Me.GetGridView88 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetHyperLink94 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.SetLabel97 = New DevExpress.XtraEditors.LabelControl()
        Me.GetGroup04 = New DevExpress.XtraEditors.GroupControl()
        Me.SetButton07 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetButton08 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetGroup10 = New DevExpress.XtraEditors.GroupControl()
        Me.GetHyperLink12 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.GetButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetHyperLink16 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.GetTextBox18 = New DevExpress.XtraEditors.TextEdit()
        Me.GetButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetLabel22 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel26 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel28 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextBox32 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel34 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel36 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox38 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextBox40 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel42 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox44 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel46 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox48 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel50 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.GetGroup52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroup52.SuspendLayout()
        CType(Me.GetTextBox60.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox64.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox68.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox72.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox76.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox80.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox84.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox56.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShortCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffsetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriorityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExtraGroup.SuspendLayout()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TagEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WidthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeightEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGrid86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridView88, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdTabPage.SuspendLayout()
        CType(Me.GetHyperLink94.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGroup04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroup04.SuspendLayout()
        CType(Me.GetGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroup10.SuspendLayout()
        CType(Me.GetHyperLink12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetHyperLink16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextBox48.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.StatusBar, Me.BottomBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AddButton, Me.RemoveButton, Me.EditButton, Me.RefreshButton})
        Me.MainBarManager.MainMenu = Me.StatusBar
        Me.MainBarManager.MaxItemId = 4
        Me.MainBarManager.StatusBar = Me.BottomBar
        '
        'TopBar
        '
        Me.TopBar.BarName = CallerVerifier.GetString2(-1144329550)
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 1
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.Text = CallerVerifier.GetString2(-1144329550)
        Me.TopBar.Visible = False
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.StatusBar.OptionsBar.MultiLine = True
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'BottomBar
        '
        Me.BottomBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.AddButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EditButton), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'RemoveButton
        '
        Me.RemoveButton.Caption = CallerVerifier.GetString2(-1144329586)
        Me.RemoveButton.Id = 1
        Me.RemoveButton.ImageOptions.Image = ImageResources.GetBitmap723()
        Me.RemoveButton.ImageToTextAlignment = DevExpress.XtraBars.BarItemImageToTextAlignment.BeforeText
        Me.RemoveButton.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RemoveButton.ItemAppearance.Normal.Options.UseFont = True
        Me.RemoveButton.Name = CallerVerifier.GetString2(-1144329623)
        Me.RemoveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AddButton
        '
        Me.AddButton.Caption = CallerVerifier.GetString2(-1144329603)
        Me.AddButton.Id = 0
        Me.AddButton.ImageOptions.Image = ImageResources.BitmapResource095()
        Me.AddButton.ImageToTextAlignment = DevExpress.XtraBars.BarItemImageToTextAlignment.BeforeText
        Me.AddButton.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AddButton.ItemAppearance.Normal.Options.UseFont = True
        Me.AddButton.Name = CallerVerifier.GetString2(-1144205521)
        Me.AddButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditButton
        '
        Me.EditButton.Caption = CallerVerifier.GetString2(-1144025067)
        Me.EditButton.Id = 2
        Me.EditButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.EditButton.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EditButton.ItemAppearance.Normal.Options.UseFont = True
        Me.EditButton.Name = CallerVerifier.GetString2(-1144329664)
        Me.EditButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = CallerVerifier.GetString2(-1144329685)
        Me.RefreshButton.Id = 3
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap0162()
        Me.RefreshButton.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RefreshButton.ItemAppearance.Normal.Options.UseFont = True
        Me.RefreshButton.Name = CallerVerifier.GetString2(-1144022548)
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(892, 41)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftDock.Location = New System.Drawing.Point(0, 537)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(892, 58)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.RightDock.Location = New System.Drawing.Point(0, 41)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 496)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDock.Location = New System.Drawing.Point(892, 41)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(0, 496)
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 41)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.FirstTabPage
        Me.MainTabs.Size = New System.Drawing.Size(892, 496)
        Me.MainTabs.TabIndex = 4
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage, Me.ThirdTabPage})
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.GetButton98)
        Me.FirstTabPage.Controls.Add(Me.GetLabel90)
        Me.FirstTabPage.Controls.Add(Me.GetGroup52)
        Me.FirstTabPage.Controls.Add(Me.MaxEdit)
        Me.FirstTabPage.Controls.Add(Me.MaxLabel)
        Me.FirstTabPage.Controls.Add(Me.ContactEdit)
        Me.FirstTabPage.Controls.Add(Me.GetLabel02)
        Me.FirstTabPage.Controls.Add(Me.EnabledCheck)
        Me.FirstTabPage.Controls.Add(Me.OkButton)
        Me.FirstTabPage.Controls.Add(Me.CancelButton)
        Me.FirstTabPage.Controls.Add(Me.ApplyButton)
        Me.FirstTabPage.Controls.Add(Me.ShortCodeEdit)
        Me.FirstTabPage.Controls.Add(Me.SearchLabel)
        Me.FirstTabPage.Controls.Add(Me.OwnerLookUp)
        Me.FirstTabPage.Controls.Add(Me.OptionsGroup)
        Me.FirstTabPage.Controls.Add(Me.PriorityEdit)
        Me.FirstTabPage.Controls.Add(Me.TimeoutLabel)
        Me.FirstTabPage.Controls.Add(Me.NumberEdit)
        Me.FirstTabPage.Controls.Add(Me.RetryLabel)
        Me.FirstTabPage.Controls.Add(Me.ColorEdit)
        Me.FirstTabPage.Controls.Add(Me.PriorityLabel)
        Me.FirstTabPage.Controls.Add(Me.ExtraGroup)
        Me.FirstTabPage.Controls.Add(Me.TagEdit)
        Me.FirstTabPage.Controls.Add(Me.TagLabel)
        Me.FirstTabPage.Controls.Add(Me.KeyEdit)
        Me.FirstTabPage.Controls.Add(Me.KeyLabel)
        Me.FirstTabPage.Controls.Add(Me.ValueEdit)
        Me.FirstTabPage.Controls.Add(Me.ValueLabel)
        Me.FirstTabPage.Controls.Add(Me.CommentEdit)
        Me.FirstTabPage.Controls.Add(Me.CommentLabel)
        Me.FirstTabPage.Controls.Add(Me.UrlEdit)
        Me.FirstTabPage.Controls.Add(Me.UrlLabel)
        Me.FirstTabPage.Controls.Add(Me.SourceEdit)
        Me.FirstTabPage.Controls.Add(Me.SourceLabel)
        Me.FirstTabPage.Name = CallerVerifier.GetString2(-1144329670)
        Me.FirstTabPage.Size = New System.Drawing.Size(890, 471)
        Me.FirstTabPage.Text = CallerVerifier.GetString2(-1144329715)
        '
        'GetButton98
        '
        Me.GetButton98.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.GetButton98.Location = New System.Drawing.Point(12, 7)
        Me.GetButton98.Name = CallerVerifier.GetString2(-1144329712)
        Me.GetButton98.Size = New System.Drawing.Size(199, 28)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.Text = CallerVerifier.GetString2(-1144329225)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetButton98.SuperTip = SuperToolTip1
        Me.GetButton98.TabIndex = 619
        Me.GetButton98.Text = CallerVerifier.GetString2(-1144329444)
        '
        'GetLabel90
        '
        Me.GetLabel90.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel90.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel90.Appearance.Options.UseFont = True
        Me.GetLabel90.Appearance.Options.UseForeColor = True
        Me.GetLabel90.Appearance.Options.UseTextOptions = True
        Me.GetLabel90.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetLabel90.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GetLabel90.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetLabel90.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel90.Location = New System.Drawing.Point(234, 3)
        Me.GetLabel90.Name = CallerVerifier.GetString2(-1144232071)
        Me.GetLabel90.Size = New System.Drawing.Size(418, 32)
        Me.GetLabel90.TabIndex = 618
        Me.GetLabel90.Text = CallerVerifier.GetString2(-1144328993)
        '
        'GetGroup52
        '
        Me.GetGroup52.Controls.Add(Me.GetLabel58)
        Me.GetGroup52.Controls.Add(Me.GetTextBox60)
        Me.GetGroup52.Controls.Add(Me.GetLabel62)
        Me.GetGroup52.Controls.Add(Me.GetTextBox64)
        Me.GetGroup52.Controls.Add(Me.SetLabel67)
        Me.GetGroup52.Controls.Add(Me.GetTextBox68)
        Me.GetGroup52.Controls.Add(Me.GetLabel70)
        Me.GetGroup52.Controls.Add(Me.GetTextBox72)
        Me.GetGroup52.Controls.Add(Me.GetLabel74)
        Me.GetGroup52.Controls.Add(Me.GetTextBox76)
        Me.GetGroup52.Controls.Add(Me.GetLabel78)
        Me.GetGroup52.Controls.Add(Me.GetTextBox80)
        Me.GetGroup52.Controls.Add(Me.SetLabel83)
        Me.GetGroup52.Controls.Add(Me.GetTextBox84)
        Me.GetGroup52.Controls.Add(Me.GetLabel54)
        Me.GetGroup52.Controls.Add(Me.GetTextBox56)
        Me.GetGroup52.Location = New System.Drawing.Point(496, 181)
        Me.GetGroup52.Name = CallerVerifier.GetString2(-1144059326)
        Me.GetGroup52.Size = New System.Drawing.Size(386, 241)
        Me.GetGroup52.TabIndex = 617
        Me.GetGroup52.Text = CallerVerifier.GetString2(-1144329120)
        '
        'GetLabel58
        '
        Me.GetLabel58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel58.Location = New System.Drawing.Point(5, 211)
        Me.GetLabel58.Name = CallerVerifier.GetString2(-1144240917)
        Me.GetLabel58.Size = New System.Drawing.Size(6, 13)
        Me.GetLabel58.TabIndex = 630
        Me.GetLabel58.Text = CallerVerifier.GetString2(-1144033397)
        '
        'GetTextBox60
        '
        Me.GetTextBox60.Location = New System.Drawing.Point(17, 208)
        Me.GetTextBox60.MenuManager = Me.MainBarManager
        Me.GetTextBox60.Name = CallerVerifier.GetString2(-1144329129)
        Me.GetTextBox60.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox60.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox60.TabIndex = 629
        '
        'GetLabel62
        '
        Me.GetLabel62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel62.Location = New System.Drawing.Point(5, 185)
        Me.GetLabel62.Name = CallerVerifier.GetString2(-1144250334)
        Me.GetLabel62.Size = New System.Drawing.Size(6, 13)
        Me.GetLabel62.TabIndex = 628
        Me.GetLabel62.Text = CallerVerifier.GetString2(-1144033904)
        '
        'GetTextBox64
        '
        Me.GetTextBox64.Location = New System.Drawing.Point(17, 182)
        Me.GetTextBox64.MenuManager = Me.MainBarManager
        Me.GetTextBox64.Name = CallerVerifier.GetString2(-1144329181)
        Me.GetTextBox64.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox64.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox64.TabIndex = 627
        '
        'SetLabel67
        '
        Me.SetLabel67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SetLabel67.Location = New System.Drawing.Point(5, 159)
        Me.SetLabel67.Name = CallerVerifier.GetString2(-1144249862)
        Me.SetLabel67.Size = New System.Drawing.Size(6, 13)
        Me.SetLabel67.TabIndex = 626
        Me.SetLabel67.Text = CallerVerifier.GetString2(-1144033957)
        '
        'GetTextBox68
        '
        Me.GetTextBox68.Location = New System.Drawing.Point(17, 156)
        Me.GetTextBox68.MenuManager = Me.MainBarManager
        Me.GetTextBox68.Name = CallerVerifier.GetString2(-1144329153)
        Me.GetTextBox68.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox68.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox68.TabIndex = 625
        '
        'GetLabel70
        '
        Me.GetLabel70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel70.Location = New System.Drawing.Point(5, 133)
        Me.GetLabel70.Name = CallerVerifier.GetString2(-1144229393)
        Me.GetLabel70.Size = New System.Drawing.Size(6, 13)
        Me.GetLabel70.TabIndex = 624
        Me.GetLabel70.Text = CallerVerifier.GetString2(-1144110061)
        '
        'GetTextBox72
        '
        Me.GetTextBox72.Location = New System.Drawing.Point(17, 130)
        Me.GetTextBox72.MenuManager = Me.MainBarManager
        Me.GetTextBox72.Name = CallerVerifier.GetString2(-1144329205)
        Me.GetTextBox72.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox72.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox72.TabIndex = 623
        '
        'GetLabel74
        '
        Me.GetLabel74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel74.Location = New System.Drawing.Point(5, 107)
        Me.GetLabel74.Name = CallerVerifier.GetString2(-1144226709)
        Me.GetLabel74.Size = New System.Drawing.Size(6, 13)
        Me.GetLabel74.TabIndex = 622
        Me.GetLabel74.Text = CallerVerifier.GetString2(-1144033896)
        '
        'GetTextBox76
        '
        Me.GetTextBox76.Location = New System.Drawing.Point(17, 104)
        Me.GetTextBox76.MenuManager = Me.MainBarManager
        Me.GetTextBox76.Name = CallerVerifier.GetString2(-1144329209)
        Me.GetTextBox76.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox76.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox76.TabIndex = 621
        '
        'GetLabel78
        '
        Me.GetLabel78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel78.Location = New System.Drawing.Point(5, 81)
        Me.GetLabel78.Name = CallerVerifier.GetString2(-1144226502)
        Me.GetLabel78.Size = New System.Drawing.Size(6, 13)
        Me.GetLabel78.TabIndex = 620
        Me.GetLabel78.Text = CallerVerifier.GetString2(-1144116718)
        '
        'GetTextBox80
        '
        Me.GetTextBox80.Location = New System.Drawing.Point(17, 78)
        Me.GetTextBox80.MenuManager = Me.MainBarManager
        Me.GetTextBox80.Name = CallerVerifier.GetString2(-1144329197)
        Me.GetTextBox80.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox80.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox80.TabIndex = 619
        '
        'SetLabel83
        '
        Me.SetLabel83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SetLabel83.Location = New System.Drawing.Point(5, 55)
        Me.SetLabel83.Name = CallerVerifier.GetString2(-1144232486)
        Me.SetLabel83.Size = New System.Drawing.Size(6, 13)
        Me.SetLabel83.TabIndex = 618
        Me.SetLabel83.Text = CallerVerifier.GetString2(-1144118448)
        '
        'GetTextBox84
        '
        Me.GetTextBox84.Location = New System.Drawing.Point(17, 52)
        Me.GetTextBox84.MenuManager = Me.MainBarManager
        Me.GetTextBox84.Name = CallerVerifier.GetString2(-1144328721)
        Me.GetTextBox84.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox84.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox84.TabIndex = 617
        '
        'GetLabel54
        '
        Me.GetLabel54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel54.Location = New System.Drawing.Point(5, 29)
        Me.GetLabel54.Name = CallerVerifier.GetString2(-1144233310)
        Me.GetLabel54.Size = New System.Drawing.Size(6, 13)
        Me.GetLabel54.TabIndex = 616
        Me.GetLabel54.Text = CallerVerifier.GetString2(-1144101506)
        '
        'GetTextBox56
        '
        Me.GetTextBox56.Location = New System.Drawing.Point(17, 26)
        Me.GetTextBox56.MenuManager = Me.MainBarManager
        Me.GetTextBox56.Name = CallerVerifier.GetString2(-1144328709)
        Me.GetTextBox56.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox56.Size = New System.Drawing.Size(364, 20)
        Me.GetTextBox56.TabIndex = 614
        '
        'MaxEdit
        '
        Me.MaxEdit.Location = New System.Drawing.Point(102, 275)
        Me.MaxEdit.MenuManager = Me.MainBarManager
        Me.MaxEdit.Name = CallerVerifier.GetString2(-1144328713)
        Me.MaxEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MaxEdit.Properties.MaxLength = 50
        Me.MaxEdit.Size = New System.Drawing.Size(388, 20)
        Me.MaxEdit.TabIndex = 614
        '
        'MaxLabel
        '
        Me.MaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MaxLabel.Location = New System.Drawing.Point(12, 278)
        Me.MaxLabel.Name = CallerVerifier.GetString2(-1144249985)
        Me.MaxLabel.Size = New System.Drawing.Size(24, 13)
        Me.MaxLabel.TabIndex = 616
        Me.MaxLabel.Text = CallerVerifier.GetString2(-1144181396)
        '
        'ContactEdit
        '
        Me.ContactEdit.Location = New System.Drawing.Point(102, 249)
        Me.ContactEdit.MenuManager = Me.MainBarManager
        Me.ContactEdit.Name = CallerVerifier.GetString2(-1144328767)
        Me.ContactEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ContactEdit.Properties.MaxLength = 50
        Me.ContactEdit.Size = New System.Drawing.Size(388, 20)
        Me.ContactEdit.TabIndex = 613
        '
        'GetLabel02
        '
        Me.GetLabel02.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel02.Location = New System.Drawing.Point(12, 252)
        Me.GetLabel02.Name = CallerVerifier.GetString2(-1144231759)
        Me.GetLabel02.Size = New System.Drawing.Size(22, 13)
        Me.GetLabel02.TabIndex = 615
        Me.GetLabel02.Text = CallerVerifier.GetString2(-1144328739)
        '
        'EnabledCheck
        '
        Me.EnabledCheck.Location = New System.Drawing.Point(294, 432)
        Me.EnabledCheck.MenuManager = Me.MainBarManager
        Me.EnabledCheck.Name = CallerVerifier.GetString2(-1144328789)
        Me.EnabledCheck.Properties.Caption = CallerVerifier.GetString2(-1144328772)
        Me.EnabledCheck.Size = New System.Drawing.Size(388, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.EnabledCheck.SuperTip = SuperToolTip2
        Me.EnabledCheck.TabIndex = 612
        '
        'OkButton
        '
        Me.OkButton.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.OkButton.Location = New System.Drawing.Point(198, 428)
        Me.OkButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.OkButton.Size = New System.Drawing.Size(90, 27)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144230704)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OkButton.SuperTip = SuperToolTip3
        Me.OkButton.TabIndex = 611
        Me.OkButton.TabStop = False
        Me.OkButton.Text = CallerVerifier.GetString2(-1144328947)
        '
        'CancelButton
        '
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.CancelButton.Location = New System.Drawing.Point(102, 428)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.CancelButton.Size = New System.Drawing.Size(90, 27)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144230704)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CancelButton.SuperTip = SuperToolTip4
        Me.CancelButton.TabIndex = 610
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = CallerVerifier.GetString2(-1144328938)
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.ApplyButton.Location = New System.Drawing.Point(6, 428)
        Me.ApplyButton.Name = CallerVerifier.GetString2(-1144230707)
        Me.ApplyButton.Size = New System.Drawing.Size(90, 27)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1144230704)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ApplyButton.SuperTip = SuperToolTip5
        Me.ApplyButton.TabIndex = 609
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.Text = CallerVerifier.GetString2(-1144328449)
        '
        'ShortCodeEdit
        '
        Me.ShortCodeEdit.Location = New System.Drawing.Point(373, 67)
        Me.ShortCodeEdit.MenuManager = Me.MainBarManager
        Me.ShortCodeEdit.Name = CallerVerifier.GetString2(-1144118496)
        Me.ShortCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ShortCodeEdit.Size = New System.Drawing.Size(117, 20)
        Me.ShortCodeEdit.TabIndex = 608
        '
        'SearchLabel
        '
        Me.SearchLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SearchLabel.Appearance.Options.UseForeColor = True
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SearchLabel.Location = New System.Drawing.Point(289, 226)
        Me.SearchLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.SearchLabel.Size = New System.Drawing.Size(26, 13)
        Me.SearchLabel.TabIndex = 606
        Me.SearchLabel.Text = CallerVerifier.GetString2(-1144258376)
        '
        'OwnerLookUp
        '
        Me.OwnerLookUp.Location = New System.Drawing.Point(354, 223)
        Me.OwnerLookUp.MenuManager = Me.MainBarManager
        Me.OwnerLookUp.Name = CallerVerifier.GetString2(-1144106151)
        Me.OwnerLookUp.Properties.BestFitRowCount = 100
        Me.OwnerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookUp.Properties.DropDownRows = 9
        Me.OwnerLookUp.Properties.NullText = String.Empty
        Me.OwnerLookUp.Properties.ValidateOnEnterKey = True
        Me.OwnerLookUp.Size = New System.Drawing.Size(136, 20)
        Me.OwnerLookUp.TabIndex = 607
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.LimitEdit)
        Me.OptionsGroup.Controls.Add(Me.OffsetEdit)
        Me.OptionsGroup.Controls.Add(Me.LimitLabel)
        Me.OptionsGroup.Controls.Add(Me.OffsetLabel)
        Me.OptionsGroup.Controls.Add(Me.ExpiryLabel)
        Me.OptionsGroup.Controls.Add(Me.OwnerLabel)
        Me.OptionsGroup.Controls.Add(Me.ExpiryEdit)
        Me.OptionsGroup.Controls.Add(Me.TimeoutEdit)
        Me.OptionsGroup.Controls.Add(Me.RetryEdit)
        Me.OptionsGroup.Location = New System.Drawing.Point(496, 41)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1144328512)
        Me.OptionsGroup.Size = New System.Drawing.Size(386, 134)
        Me.OptionsGroup.TabIndex = 605
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1144031413)
        '
        'LimitEdit
        '
        Me.LimitEdit.Location = New System.Drawing.Point(309, 24)
        Me.LimitEdit.MenuManager = Me.MainBarManager
        Me.LimitEdit.Name = CallerVerifier.GetString2(-1144117899)
        Me.LimitEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LimitEdit.Size = New System.Drawing.Size(72, 20)
        Me.LimitEdit.TabIndex = 550
        '
        'OffsetEdit
        '
        Me.OffsetEdit.Location = New System.Drawing.Point(103, 102)
        Me.OffsetEdit.MenuManager = Me.MainBarManager
        Me.OffsetEdit.Name = CallerVerifier.GetString2(-1144098548)
        Me.OffsetEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OffsetEdit.Size = New System.Drawing.Size(64, 20)
        Me.OffsetEdit.TabIndex = 58
        '
        'LimitLabel
        '
        Me.LimitLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LimitLabel.Appearance.Options.UseForeColor = True
        Me.LimitLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LimitLabel.Location = New System.Drawing.Point(14, 104)
        Me.LimitLabel.Name = CallerVerifier.GetString2(-1144250046)
        Me.LimitLabel.Size = New System.Drawing.Size(39, 13)
        Me.LimitLabel.TabIndex = 59
        Me.LimitLabel.Text = CallerVerifier.GetString2(-1144246835)
        '
        'OffsetLabel
        '
        Me.OffsetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OffsetLabel.Location = New System.Drawing.Point(14, 76)
        Me.OffsetLabel.Name = CallerVerifier.GetString2(-1144235318)
        Me.OffsetLabel.Size = New System.Drawing.Size(51, 13)
        Me.OffsetLabel.TabIndex = 40
        Me.OffsetLabel.Text = CallerVerifier.GetString2(-1144328533)
        '
        'ExpiryLabel
        '
        Me.ExpiryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ExpiryLabel.Location = New System.Drawing.Point(14, 50)
        Me.ExpiryLabel.Name = CallerVerifier.GetString2(-1144235881)
        Me.ExpiryLabel.Size = New System.Drawing.Size(25, 13)
        Me.ExpiryLabel.TabIndex = 39
        Me.ExpiryLabel.Text = CallerVerifier.GetString2(-1144118350)
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OwnerLabel.Location = New System.Drawing.Point(14, 27)
        Me.OwnerLabel.Name = CallerVerifier.GetString2(-1144228320)
        Me.OwnerLabel.Size = New System.Drawing.Size(83, 13)
        Me.OwnerLabel.TabIndex = 38
        Me.OwnerLabel.Text = CallerVerifier.GetString2(-1144328516)
        '
        'ExpiryEdit
        '
        Me.ExpiryEdit.Location = New System.Drawing.Point(103, 24)
        Me.ExpiryEdit.MenuManager = Me.MainBarManager
        Me.ExpiryEdit.Name = CallerVerifier.GetString2(-1144328555)
        Me.ExpiryEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ExpiryEdit.Properties.MaxLength = 40
        Me.ExpiryEdit.Size = New System.Drawing.Size(200, 20)
        Me.ExpiryEdit.TabIndex = 35
        '
        'TimeoutEdit
        '
        Me.TimeoutEdit.Location = New System.Drawing.Point(103, 76)
        Me.TimeoutEdit.MenuManager = Me.MainBarManager
        Me.TimeoutEdit.Name = CallerVerifier.GetString2(-1144328602)
        Me.TimeoutEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TimeoutEdit.Properties.MaxLength = 25
        Me.TimeoutEdit.Size = New System.Drawing.Size(278, 20)
        Me.TimeoutEdit.TabIndex = 37
        '
        'RetryEdit
        '
        Me.RetryEdit.Location = New System.Drawing.Point(103, 50)
        Me.RetryEdit.MenuManager = Me.MainBarManager
        Me.RetryEdit.Name = CallerVerifier.GetString2(-1144328592)
        Me.RetryEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RetryEdit.Properties.MaxLength = 40
        Me.RetryEdit.Size = New System.Drawing.Size(278, 20)
        Me.RetryEdit.TabIndex = 36
        '
        'PriorityEdit
        '
        Me.PriorityEdit.Location = New System.Drawing.Point(102, 171)
        Me.PriorityEdit.MenuManager = Me.MainBarManager
        Me.PriorityEdit.Name = CallerVerifier.GetString2(-1144328628)
        Me.PriorityEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PriorityEdit.Size = New System.Drawing.Size(388, 20)
        Me.PriorityEdit.TabIndex = 594
        '
        'TimeoutLabel
        '
        Me.TimeoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TimeoutLabel.Location = New System.Drawing.Point(12, 174)
        Me.TimeoutLabel.Name = CallerVerifier.GetString2(-1144228641)
        Me.TimeoutLabel.Size = New System.Drawing.Size(53, 13)
        Me.TimeoutLabel.TabIndex = 604
        Me.TimeoutLabel.Text = CallerVerifier.GetString2(-1144118279)
        '
        'NumberEdit
        '
        Me.NumberEdit.Location = New System.Drawing.Point(102, 145)
        Me.NumberEdit.MenuManager = Me.MainBarManager
        Me.NumberEdit.Name = CallerVerifier.GetString2(-1144328619)
        Me.NumberEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NumberEdit.Properties.MaxLength = 12
        Me.NumberEdit.Size = New System.Drawing.Size(109, 20)
        Me.NumberEdit.TabIndex = 591
        '
        'RetryLabel
        '
        Me.RetryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RetryLabel.Location = New System.Drawing.Point(12, 148)
        Me.RetryLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.RetryLabel.Size = New System.Drawing.Size(21, 13)
        Me.RetryLabel.TabIndex = 603
        Me.RetryLabel.Text = CallerVerifier.GetString2(-1144328669)
        '
        'ColorEdit
        '
        Me.ColorEdit.Location = New System.Drawing.Point(354, 145)
        Me.ColorEdit.MenuManager = Me.MainBarManager
        Me.ColorEdit.Name = CallerVerifier.GetString2(-1144328642)
        Me.ColorEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColorEdit.Properties.MaxLength = 8
        Me.ColorEdit.Size = New System.Drawing.Size(136, 20)
        Me.ColorEdit.TabIndex = 593
        '
        'PriorityLabel
        '
        Me.PriorityLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PriorityLabel.Appearance.Options.UseForeColor = True
        Me.PriorityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PriorityLabel.Location = New System.Drawing.Point(289, 148)
        Me.PriorityLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.PriorityLabel.Size = New System.Drawing.Size(49, 13)
        Me.PriorityLabel.TabIndex = 602
        Me.PriorityLabel.Text = CallerVerifier.GetString2(-1144328651)
        '
        'ExtraGroup
        '
        Me.ExtraGroup.Controls.Add(Me.FilterEdit)
        Me.ExtraGroup.Controls.Add(Me.PreviewPicture)
        Me.ExtraGroup.Controls.Add(Me.BrowseButton)
        Me.ExtraGroup.Location = New System.Drawing.Point(1, 301)
        Me.ExtraGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.ExtraGroup.Size = New System.Drawing.Size(489, 121)
        Me.ExtraGroup.TabIndex = 601
        Me.ExtraGroup.Text = CallerVerifier.GetString2(-1144328676)
        '
        'FilterEdit
        '
        Me.FilterEdit.Location = New System.Drawing.Point(5, 96)
        Me.FilterEdit.MenuManager = Me.MainBarManager
        Me.FilterEdit.Name = CallerVerifier.GetString2(-1144328297)
        Me.FilterEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterEdit.Properties.MaxLength = 200
        Me.FilterEdit.Size = New System.Drawing.Size(337, 20)
        Me.FilterEdit.TabIndex = 17
        '
        'PreviewPicture
        '
        Me.PreviewPicture.Location = New System.Drawing.Point(371, 26)
        Me.PreviewPicture.MenuManager = Me.MainBarManager
        Me.PreviewPicture.Name = CallerVerifier.GetString2(-1144059679)
        Me.PreviewPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PreviewPicture.Size = New System.Drawing.Size(113, 90)
        Me.PreviewPicture.TabIndex = 27
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(342, 96)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.BrowseButton.Size = New System.Drawing.Size(23, 20)
        Me.BrowseButton.TabIndex = 26
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'TagEdit
        '
        Me.TagEdit.Location = New System.Drawing.Point(102, 197)
        Me.TagEdit.MenuManager = Me.MainBarManager
        Me.TagEdit.Name = CallerVerifier.GetString2(-1144328328)
        Me.TagEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TagEdit.Properties.MaxLength = 50
        Me.TagEdit.Size = New System.Drawing.Size(388, 20)
        Me.TagEdit.TabIndex = 596
        '
        'TagLabel
        '
        Me.TagLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TagLabel.Location = New System.Drawing.Point(12, 200)
        Me.TagLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.TagLabel.Size = New System.Drawing.Size(29, 13)
        Me.TagLabel.TabIndex = 600
        Me.TagLabel.Text = CallerVerifier.GetString2(-1144328330)
        '
        'KeyEdit
        '
        Me.KeyEdit.Location = New System.Drawing.Point(102, 119)
        Me.KeyEdit.MenuManager = Me.MainBarManager
        Me.KeyEdit.Name = CallerVerifier.GetString2(-1144117424)
        Me.KeyEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.KeyEdit.Properties.MaxLength = 25
        Me.KeyEdit.Size = New System.Drawing.Size(388, 20)
        Me.KeyEdit.TabIndex = 589
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.KeyLabel.Location = New System.Drawing.Point(12, 122)
        Me.KeyLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.KeyLabel.Size = New System.Drawing.Size(51, 13)
        Me.KeyLabel.TabIndex = 599
        Me.KeyLabel.Text = CallerVerifier.GetString2(-1144328533)
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(102, 93)
        Me.ValueEdit.MenuManager = Me.MainBarManager
        Me.ValueEdit.Name = CallerVerifier.GetString2(-1144328379)
        Me.ValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueEdit.Properties.MaxLength = 40
        Me.ValueEdit.Size = New System.Drawing.Size(388, 20)
        Me.ValueEdit.TabIndex = 588
        '
        'ValueLabel
        '
        Me.ValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ValueLabel.Appearance.Options.UseForeColor = True
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValueLabel.Location = New System.Drawing.Point(12, 96)
        Me.ValueLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.ValueLabel.Size = New System.Drawing.Size(25, 13)
        Me.ValueLabel.TabIndex = 598
        Me.ValueLabel.Text = CallerVerifier.GetString2(-1144118350)
        '
        'CommentEdit
        '
        Me.CommentEdit.Location = New System.Drawing.Point(102, 67)
        Me.CommentEdit.MenuManager = Me.MainBarManager
        Me.CommentEdit.Name = CallerVerifier.GetString2(-1144117404)
        Me.CommentEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommentEdit.Properties.MaxLength = 40
        Me.CommentEdit.Size = New System.Drawing.Size(265, 20)
        Me.CommentEdit.TabIndex = 587
        '
        'CommentLabel
        '
        Me.CommentLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CommentLabel.Appearance.Options.UseForeColor = True
        Me.CommentLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CommentLabel.Location = New System.Drawing.Point(12, 70)
        Me.CommentLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.CommentLabel.Size = New System.Drawing.Size(83, 13)
        Me.CommentLabel.TabIndex = 595
        Me.CommentLabel.Text = CallerVerifier.GetString2(-1144328516)
        '
        'UrlEdit
        '
        Me.UrlEdit.Location = New System.Drawing.Point(102, 223)
        Me.UrlEdit.MenuManager = Me.MainBarManager
        Me.UrlEdit.Name = CallerVerifier.GetString2(-1144105847)
        Me.UrlEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UrlEdit.Properties.MaxLength = 10
        Me.UrlEdit.Size = New System.Drawing.Size(109, 20)
        Me.UrlEdit.TabIndex = 597
        '
        'UrlLabel
        '
        Me.UrlLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UrlLabel.Appearance.Options.UseForeColor = True
        Me.UrlLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UrlLabel.Location = New System.Drawing.Point(12, 226)
        Me.UrlLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.UrlLabel.Size = New System.Drawing.Size(23, 13)
        Me.UrlLabel.TabIndex = 592
        Me.UrlLabel.Text = CallerVerifier.GetString2(-1144106143)
        '
        'SourceEdit
        '
        Me.SourceEdit.Location = New System.Drawing.Point(102, 41)
        Me.SourceEdit.MenuManager = Me.MainBarManager
        Me.SourceEdit.Name = CallerVerifier.GetString2(-1144328366)
        Me.SourceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceEdit.Properties.MaxLength = 100
        Me.SourceEdit.Size = New System.Drawing.Size(388, 20)
        Me.SourceEdit.TabIndex = 586
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SourceLabel.Appearance.Options.UseForeColor = True
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(12, 44)
        Me.SourceLabel.Name = CallerVerifier.GetString2(-1144328413)
        Me.SourceLabel.Size = New System.Drawing.Size(46, 13)
        Me.SourceLabel.TabIndex = 590
        Me.SourceLabel.Text = CallerVerifier.GetString2(-1144105735)
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.DetailsGroup)
        Me.SecondTabPage.Controls.Add(Me.TitleLabel)
        Me.SecondTabPage.Controls.Add(Me.GetGrid86)
        Me.SecondTabPage.Name = CallerVerifier.GetString2(-1144328391)
        Me.SecondTabPage.Size = New System.Drawing.Size(890, 471)
        Me.SecondTabPage.Text = CallerVerifier.GetString2(-1144328448)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.GetLabel92)
        Me.DetailsGroup.Controls.Add(Me.CountSpin)
        Me.DetailsGroup.Controls.Add(Me.CountLabel)
        Me.DetailsGroup.Controls.Add(Me.NameLabel)
        Me.DetailsGroup.Controls.Add(Me.TypeCombo)
        Me.DetailsGroup.Controls.Add(Me.ListLabel)
        Me.DetailsGroup.Controls.Add(Me.CodeLabel)
        Me.DetailsGroup.Controls.Add(Me.CodeEdit)
        Me.DetailsGroup.Controls.Add(Me.NameCaptionLabel)
        Me.DetailsGroup.Controls.Add(Me.NameEdit)
        Me.DetailsGroup.Controls.Add(Me.PathLabel)
        Me.DetailsGroup.Controls.Add(Me.PathEdit)
        Me.DetailsGroup.Controls.Add(Me.SizeLabel)
        Me.DetailsGroup.Controls.Add(Me.SizeEdit)
        Me.DetailsGroup.Controls.Add(Me.WidthLabel)
        Me.DetailsGroup.Controls.Add(Me.WidthEdit)
        Me.DetailsGroup.Controls.Add(Me.HeightLabel)
        Me.DetailsGroup.Controls.Add(Me.HeightEdit)
        Me.DetailsGroup.Controls.Add(Me.DepthLabel)
        Me.DetailsGroup.Controls.Add(Me.DepthEdit)
        Me.DetailsGroup.Location = New System.Drawing.Point(11, 52)
        Me.DetailsGroup.Name = CallerVerifier.GetString2(-1144327965)
        Me.DetailsGroup.Size = New System.Drawing.Size(424, 355)
        Me.DetailsGroup.TabIndex = 541
        Me.DetailsGroup.Text = CallerVerifier.GetString2(-1144327940)
        '
        'GetLabel92
        '
        Me.GetLabel92.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel92.Appearance.Options.UseForeColor = True
        Me.GetLabel92.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel92.Location = New System.Drawing.Point(5, 82)
        Me.GetLabel92.Name = CallerVerifier.GetString2(-1144240390)
        Me.GetLabel92.Size = New System.Drawing.Size(179, 13)
        Me.GetLabel92.TabIndex = 544
        Me.GetLabel92.Text = CallerVerifier.GetString2(-1144328011)
        '
        'CountSpin
        '
        Me.CountSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CountSpin.Location = New System.Drawing.Point(145, 101)
        Me.CountSpin.MenuManager = Me.MainBarManager
        Me.CountSpin.Name = CallerVerifier.GetString2(-1144374702)
        Me.CountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CountSpin.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.CountSpin.Properties.MaxValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.CountSpin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CountSpin.Size = New System.Drawing.Size(44, 20)
        Me.CountSpin.TabIndex = 543
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(5, 104)
        Me.CountLabel.Name = CallerVerifier.GetString2(-1144328126)
        Me.CountLabel.Size = New System.Drawing.Size(134, 13)
        Me.CountLabel.TabIndex = 542
        Me.CountLabel.Text = CallerVerifier.GetString2(-1144328099)
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NameLabel.Appearance.Options.UseForeColor = True
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(92, 138)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144227817)
        Me.NameLabel.Size = New System.Drawing.Size(112, 13)
        Me.NameLabel.TabIndex = 321
        Me.NameLabel.Text = CallerVerifier.GetString2(-1144328186)
        '
        'TypeCombo
        '
        Me.TypeCombo.Location = New System.Drawing.Point(5, 49)
        Me.TypeCombo.Name = CallerVerifier.GetString2(-1144327689)
        Me.TypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeCombo.Properties.DropDownRows = 12
        Me.TypeCombo.Size = New System.Drawing.Size(239, 20)
        Me.TypeCombo.TabIndex = 320
        '
        'ListLabel
        '
        Me.ListLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ListLabel.Appearance.Options.UseForeColor = True
        Me.ListLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ListLabel.Location = New System.Drawing.Point(5, 30)
        Me.ListLabel.Name = CallerVerifier.GetString2(-1144239077)
        Me.ListLabel.Size = New System.Drawing.Size(130, 13)
        Me.ListLabel.TabIndex = 319
        Me.ListLabel.Text = CallerVerifier.GetString2(-1144327744)
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Location = New System.Drawing.Point(8, 322)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144327793)
        Me.CodeLabel.Size = New System.Drawing.Size(74, 13)
        Me.CodeLabel.TabIndex = 297
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1144327782)
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(88, 319)
        Me.CodeEdit.MenuManager = Me.MainBarManager
        Me.CodeEdit.Name = CallerVerifier.GetString2(-1144327813)
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Size = New System.Drawing.Size(116, 20)
        Me.CodeEdit.TabIndex = 296
        '
        'NameCaptionLabel
        '
        Me.NameCaptionLabel.AutoSize = True
        Me.NameCaptionLabel.Location = New System.Drawing.Point(8, 296)
        Me.NameCaptionLabel.Name = CallerVerifier.GetString2(-1144327817)
        Me.NameCaptionLabel.Size = New System.Drawing.Size(74, 13)
        Me.NameCaptionLabel.TabIndex = 295
        Me.NameCaptionLabel.Text = CallerVerifier.GetString2(-1144327870)
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(88, 293)
        Me.NameEdit.MenuManager = Me.MainBarManager
        Me.NameEdit.Name = CallerVerifier.GetString2(-1144327901)
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(116, 20)
        Me.NameEdit.TabIndex = 294
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(8, 270)
        Me.PathLabel.Name = CallerVerifier.GetString2(-1144327873)
        Me.PathLabel.Size = New System.Drawing.Size(74, 13)
        Me.PathLabel.TabIndex = 293
        Me.PathLabel.Text = CallerVerifier.GetString2(-1144327926)
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(88, 267)
        Me.PathEdit.MenuManager = Me.MainBarManager
        Me.PathEdit.Name = CallerVerifier.GetString2(-1144327445)
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(116, 20)
        Me.PathEdit.TabIndex = 292
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.Location = New System.Drawing.Point(8, 242)
        Me.SizeLabel.Name = CallerVerifier.GetString2(-1144204868)
        Me.SizeLabel.Size = New System.Drawing.Size(74, 13)
        Me.SizeLabel.TabIndex = 291
        Me.SizeLabel.Text = CallerVerifier.GetString2(-1144327449)
        '
        'SizeEdit
        '
        Me.SizeEdit.Location = New System.Drawing.Point(89, 239)
        Me.SizeEdit.MenuManager = Me.MainBarManager
        Me.SizeEdit.Name = CallerVerifier.GetString2(-1144327488)
        Me.SizeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SizeEdit.Size = New System.Drawing.Size(116, 20)
        Me.SizeEdit.TabIndex = 290
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(8, 216)
        Me.WidthLabel.Name = CallerVerifier.GetString2(-1144327460)
        Me.WidthLabel.Size = New System.Drawing.Size(74, 13)
        Me.WidthLabel.TabIndex = 289
        Me.WidthLabel.Text = CallerVerifier.GetString2(-1144327505)
        '
        'WidthEdit
        '
        Me.WidthEdit.Location = New System.Drawing.Point(89, 213)
        Me.WidthEdit.MenuManager = Me.MainBarManager
        Me.WidthEdit.Name = CallerVerifier.GetString2(-1144327544)
        Me.WidthEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.WidthEdit.Size = New System.Drawing.Size(116, 20)
        Me.WidthEdit.TabIndex = 288
        '
        'HeightLabel
        '
        Me.HeightLabel.AutoSize = True
        Me.HeightLabel.Location = New System.Drawing.Point(8, 190)
        Me.HeightLabel.Name = CallerVerifier.GetString2(-1144327548)
        Me.HeightLabel.Size = New System.Drawing.Size(74, 13)
        Me.HeightLabel.TabIndex = 287
        Me.HeightLabel.Text = CallerVerifier.GetString2(-1144327529)
        '
        'HeightEdit
        '
        Me.HeightEdit.Location = New System.Drawing.Point(88, 187)
        Me.HeightEdit.MenuManager = Me.MainBarManager
        Me.HeightEdit.Name = CallerVerifier.GetString2(-1144327568)
        Me.HeightEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.HeightEdit.Size = New System.Drawing.Size(116, 20)
        Me.HeightEdit.TabIndex = 286
        '
        'DepthLabel
        '
        Me.DepthLabel.AutoSize = True
        Me.DepthLabel.Location = New System.Drawing.Point(8, 164)
        Me.DepthLabel.Name = CallerVerifier.GetString2(-1144058882)
        Me.DepthLabel.Size = New System.Drawing.Size(74, 13)
        Me.DepthLabel.TabIndex = 284
        Me.DepthLabel.Text = CallerVerifier.GetString2(-1144327604)
        '
        'DepthEdit
        '
        Me.DepthEdit.Location = New System.Drawing.Point(88, 161)
        Me.DepthEdit.MenuManager = Me.MainBarManager
        Me.DepthEdit.Name = CallerVerifier.GetString2(-1144327635)
        Me.DepthEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DepthEdit.Size = New System.Drawing.Size(116, 20)
        Me.DepthEdit.TabIndex = 283
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.Appearance.Options.UseTextOptions = True
        Me.TitleLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TitleLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TitleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(3, 3)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144234108)
        Me.TitleLabel.Size = New System.Drawing.Size(432, 43)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.Text = CallerVerifier.GetString2(-1144327623)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.TitleLabel.SuperTip = SuperToolTip6
        Me.TitleLabel.TabIndex = 540
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144327376)
        '
        'GetGrid86
        '
        Me.GetGrid86.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GetGrid86.Location = New System.Drawing.Point(565, 40)
        Me.GetGrid86.MainView = Me.GetGridView88
        Me.GetGrid86.Name = CallerVerifier.GetString2(-1144327045)
        Me.GetGrid86.Size = New System.Drawing.Size(266, 120)
        Me.GetGrid86.TabIndex = 539
        Me.GetGrid86.UseEmbeddedNavigator = True
        Me.GetGrid86.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetGridView88})
        Me.GetGrid86.Visible = False
        '
        'GetGridView88
        '
        Me.GetGridView88.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.GetGridView88.Appearance.HeaderPanel.Options.UseFont = True
        Me.GetGridView88.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GetGridView88.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetGridView88.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetGridView88.ColumnPanelRowHeight = 25
        Me.GetGridView88.GridControl = Me.GetGrid86
        Me.GetGridView88.Name = CallerVerifier.GetString2(-1144327052)
        Me.GetGridView88.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetGridView88.OptionsSelection.MultiSelect = True
        Me.GetGridView88.OptionsView.EnableAppearanceEvenRow = True
        Me.GetGridView88.OptionsView.EnableAppearanceOddRow = True
        Me.GetGridView88.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GetGridView88.OptionsView.RowAutoHeight = True
        Me.GetGridView88.OptionsView.ShowGroupPanel = False
        '
        'ThirdTabPage
        '
        Me.ThirdTabPage.Controls.Add(Me.GetHyperLink94)
        Me.ThirdTabPage.Controls.Add(Me.SetLabel97)
        Me.ThirdTabPage.Controls.Add(Me.GetGroup04)
        Me.ThirdTabPage.Name = CallerVerifier.GetString2(-1144327097)
        Me.ThirdTabPage.Size = New System.Drawing.Size(890, 471)
        Me.ThirdTabPage.Text = CallerVerifier.GetString2(-1144327083)
        '
        'GetHyperLink94
        '
        Me.GetHyperLink94.EditValue = CallerVerifier.GetString2(-1144327130)
        Me.GetHyperLink94.Location = New System.Drawing.Point(226, 52)
        Me.GetHyperLink94.Name = CallerVerifier.GetString2(-1144206054)
        Me.GetHyperLink94.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetHyperLink94.Properties.Appearance.Options.UseFont = True
        Me.GetHyperLink94.Properties.Appearance.Options.UseTextOptions = True
        Me.GetHyperLink94.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetHyperLink94.Properties.ReadOnly = True
        Me.GetHyperLink94.Size = New System.Drawing.Size(426, 26)
        Me.GetHyperLink94.TabIndex = 548
        '
        'SetLabel97
        '
        Me.SetLabel97.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SetLabel97.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SetLabel97.Appearance.Options.UseFont = True
        Me.SetLabel97.Appearance.Options.UseForeColor = True
        Me.SetLabel97.Appearance.Options.UseTextOptions = True
        Me.SetLabel97.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SetLabel97.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SetLabel97.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SetLabel97.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SetLabel97.Location = New System.Drawing.Point(3, 3)
        Me.SetLabel97.Name = CallerVerifier.GetString2(-1144250186)
        Me.SetLabel97.Size = New System.Drawing.Size(853, 43)
        Me.SetLabel97.TabIndex = 541
        Me.SetLabel97.Text = CallerVerifier.GetString2(-1144326679)
        '
        'GetGroup04
        '
        Me.GetGroup04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetGroup04.Controls.Add(Me.SetButton07)
        Me.GetGroup04.Controls.Add(Me.GetButton08)
        Me.GetGroup04.Controls.Add(Me.GetGroup10)
        Me.GetGroup04.Controls.Add(Me.GetTextBox44)
        Me.GetGroup04.Controls.Add(Me.GetLabel46)
        Me.GetGroup04.Controls.Add(Me.GetTextBox48)
        Me.GetGroup04.Controls.Add(Me.GetLabel50)
        Me.GetGroup04.Location = New System.Drawing.Point(3, 84)
        Me.GetGroup04.Name = CallerVerifier.GetString2(-1144326493)
        Me.GetGroup04.Size = New System.Drawing.Size(881, 332)
        Me.GetGroup04.TabIndex = 305
        Me.GetGroup04.Text = CallerVerifier.GetString2(-1144326474)
        '
        'SetButton07
        '
        Me.SetButton07.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SetButton07.Location = New System.Drawing.Point(580, 40)
        Me.SetButton07.Name = CallerVerifier.GetString2(-1144326547)
        Me.SetButton07.Size = New System.Drawing.Size(134, 32)
        Me.SetButton07.TabIndex = 548
        Me.SetButton07.Text = CallerVerifier.GetString2(-1144326591)
        '
        'GetButton08
        '
        Me.GetButton08.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.GetButton08.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.GetButton08.Location = New System.Drawing.Point(549, 52)
        Me.GetButton08.Name = CallerVerifier.GetString2(-1144102418)
        Me.GetButton08.Size = New System.Drawing.Size(25, 20)
        Me.GetButton08.TabIndex = 547
        Me.GetButton08.TabStop = False
        Me.GetButton08.Text = CallerVerifier.GetString2(-1144102403)
        '
        'GetGroup10
        '
        Me.GetGroup10.Controls.Add(Me.GetHyperLink12)
        Me.GetGroup10.Controls.Add(Me.GetButton14)
        Me.GetGroup10.Controls.Add(Me.GetHyperLink16)
        Me.GetGroup10.Controls.Add(Me.GetTextBox18)
        Me.GetGroup10.Controls.Add(Me.GetButton20)
        Me.GetGroup10.Controls.Add(Me.GetLabel22)
        Me.GetGroup10.Controls.Add(Me.InfoEdit6)
        Me.GetGroup10.Controls.Add(Me.GetLabel26)
        Me.GetGroup10.Controls.Add(Me.GetLabel28)
        Me.GetGroup10.Controls.Add(Me.InfoEdit2)
        Me.GetGroup10.Controls.Add(Me.GetTextBox32)
        Me.GetGroup10.Controls.Add(Me.GetLabel34)
        Me.GetGroup10.Controls.Add(Me.GetLabel36)
        Me.GetGroup10.Controls.Add(Me.GetTextBox38)
        Me.GetGroup10.Controls.Add(Me.GetTextBox40)
        Me.GetGroup10.Controls.Add(Me.GetLabel42)
        Me.GetGroup10.Location = New System.Drawing.Point(5, 79)
        Me.GetGroup10.Name = CallerVerifier.GetString2(-1144004115)
        Me.GetGroup10.Size = New System.Drawing.Size(569, 246)
        Me.GetGroup10.TabIndex = 542
        Me.GetGroup10.Text = CallerVerifier.GetString2(-1144326620)
        '
        'GetHyperLink12
        '
        Me.GetHyperLink12.EditValue = CallerVerifier.GetString2(-1144327130)
        Me.GetHyperLink12.Location = New System.Drawing.Point(61, 213)
        Me.GetHyperLink12.Name = CallerVerifier.GetString2(-1144205707)
        Me.GetHyperLink12.Properties.Appearance.Options.UseTextOptions = True
        Me.GetHyperLink12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetHyperLink12.Properties.ReadOnly = True
        Me.GetHyperLink12.Size = New System.Drawing.Size(285, 20)
        Me.GetHyperLink12.TabIndex = 547
        '
        'GetButton14
        '
        Me.GetButton14.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144206906)), System.Drawing.Image)
        Me.GetButton14.Location = New System.Drawing.Point(351, 213)
        Me.GetButton14.Name = CallerVerifier.GetString2(-1144102569)
        Me.GetButton14.Size = New System.Drawing.Size(204, 25)
        Me.GetButton14.TabIndex = 544
        Me.GetButton14.Text = CallerVerifier.GetString2(-1144326602)
        '
        'GetHyperLink16
        '
        Me.GetHyperLink16.EditValue = CallerVerifier.GetString2(-1144326157)
        Me.GetHyperLink16.Location = New System.Drawing.Point(61, 187)
        Me.GetHyperLink16.Name = CallerVerifier.GetString2(-1144205661)
        Me.GetHyperLink16.Properties.Appearance.Options.UseTextOptions = True
        Me.GetHyperLink16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetHyperLink16.Properties.ReadOnly = True
        Me.GetHyperLink16.Size = New System.Drawing.Size(285, 20)
        Me.GetHyperLink16.TabIndex = 546
        '
        'GetTextBox18
        '
        Me.GetTextBox18.Location = New System.Drawing.Point(146, 26)
        Me.GetTextBox18.MenuManager = Me.MainBarManager
        Me.GetTextBox18.Name = CallerVerifier.GetString2(-1144120455)
        Me.GetTextBox18.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox18.Properties.MaxLength = 50
        Me.GetTextBox18.Size = New System.Drawing.Size(409, 20)
        Me.GetTextBox18.TabIndex = 530
        '
        'GetButton20
        '
        Me.GetButton20.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144326227)), System.Drawing.Image)
        Me.GetButton20.Location = New System.Drawing.Point(352, 182)
        Me.GetButton20.Name = CallerVerifier.GetString2(-1144384267)
        Me.GetButton20.Size = New System.Drawing.Size(203, 25)
        Me.GetButton20.TabIndex = 541
        Me.GetButton20.Text = CallerVerifier.GetString2(-1144326245)
        '
        'GetLabel22
        '
        Me.GetLabel22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel22.Location = New System.Drawing.Point(9, 29)
        Me.GetLabel22.Name = CallerVerifier.GetString2(-1144054149)
        Me.GetLabel22.Size = New System.Drawing.Size(83, 13)
        Me.GetLabel22.TabIndex = 529
        Me.GetLabel22.Text = CallerVerifier.GetString2(-1144120455)
        '
        'InfoEdit6
        '
        Me.InfoEdit6.Location = New System.Drawing.Point(146, 156)
        Me.InfoEdit6.MenuManager = Me.MainBarManager
        Me.InfoEdit6.Name = CallerVerifier.GetString2(-1144044355)
        Me.InfoEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InfoEdit6.Properties.MaxLength = 50
        Me.InfoEdit6.Size = New System.Drawing.Size(409, 20)
        Me.InfoEdit6.TabIndex = 540
        '
        'GetLabel26
        '
        Me.GetLabel26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel26.Location = New System.Drawing.Point(9, 55)
        Me.GetLabel26.Name = CallerVerifier.GetString2(-1144232473)
        Me.GetLabel26.Size = New System.Drawing.Size(82, 13)
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.GetLabel26.SuperTip = SuperToolTip7
        Me.GetLabel26.TabIndex = 531
        Me.GetLabel26.Text = CallerVerifier.GetString2(-1144326330)
        '
        'GetLabel28
        '
        Me.GetLabel28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel28.Location = New System.Drawing.Point(9, 159)
        Me.GetLabel28.Name = CallerVerifier.GetString2(-1144226547)
        Me.GetLabel28.Size = New System.Drawing.Size(86, 13)
        ToolTipItem8.Text = CallerVerifier.GetString2(-1144059948)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.GetLabel28.SuperTip = SuperToolTip8
        Me.GetLabel28.TabIndex = 539
        Me.GetLabel28.Text = CallerVerifier.GetString2(-1144044355)
        '
        'InfoEdit2
        '
        Me.InfoEdit2.Location = New System.Drawing.Point(146, 52)
        Me.InfoEdit2.MenuManager = Me.MainBarManager
        Me.InfoEdit2.Name = CallerVerifier.GetString2(-1144044673)
        Me.InfoEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InfoEdit2.Properties.MaxLength = 50
        Me.InfoEdit2.Size = New System.Drawing.Size(409, 20)
        Me.InfoEdit2.TabIndex = 532
        '
        'GetTextBox32
        '
        Me.GetTextBox32.Location = New System.Drawing.Point(146, 130)
        Me.GetTextBox32.MenuManager = Me.MainBarManager
        Me.GetTextBox32.Name = CallerVerifier.GetString2(-1144044447)
        Me.GetTextBox32.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox32.Properties.MaxLength = 50
        Me.GetTextBox32.Size = New System.Drawing.Size(409, 20)
        Me.GetTextBox32.TabIndex = 538
        '
        'GetLabel34
        '
        Me.GetLabel34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel34.Location = New System.Drawing.Point(9, 81)
        Me.GetLabel34.Name = CallerVerifier.GetString2(-1144226722)
        Me.GetLabel34.Size = New System.Drawing.Size(116, 13)
        Me.GetLabel34.TabIndex = 533
        Me.GetLabel34.Text = CallerVerifier.GetString2(-1144044761)
        '
        'GetLabel36
        '
        Me.GetLabel36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel36.Location = New System.Drawing.Point(9, 133)
        Me.GetLabel36.Name = CallerVerifier.GetString2(-1144102543)
        Me.GetLabel36.Size = New System.Drawing.Size(120, 13)
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144326359))
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.GetLabel36.SuperTip = SuperToolTip9
        Me.GetLabel36.TabIndex = 537
        Me.GetLabel36.Text = CallerVerifier.GetString2(-1144060693)
        '
        'GetTextBox38
        '
        Me.GetTextBox38.Location = New System.Drawing.Point(146, 78)
        Me.GetTextBox38.MenuManager = Me.MainBarManager
        Me.GetTextBox38.Name = CallerVerifier.GetString2(-1144044761)
        Me.GetTextBox38.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox38.Properties.MaxLength = 50
        Me.GetTextBox38.Size = New System.Drawing.Size(409, 20)
        Me.GetTextBox38.TabIndex = 534
        '
        'GetTextBox40
        '
        Me.GetTextBox40.Location = New System.Drawing.Point(146, 104)
        Me.GetTextBox40.MenuManager = Me.MainBarManager
        Me.GetTextBox40.Name = CallerVerifier.GetString2(-1144044315)
        Me.GetTextBox40.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox40.Properties.MaxLength = 50
        Me.GetTextBox40.Size = New System.Drawing.Size(409, 20)
        Me.GetTextBox40.TabIndex = 536
        '
        'GetLabel42
        '
        Me.GetLabel42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel42.Location = New System.Drawing.Point(9, 107)
        Me.GetLabel42.Name = CallerVerifier.GetString2(-1144236224)
        Me.GetLabel42.Size = New System.Drawing.Size(127, 13)
        Me.GetLabel42.TabIndex = 535
        Me.GetLabel42.Text = CallerVerifier.GetString2(-1144044315)
        '
        'GetTextBox44
        '
        Me.GetTextBox44.Location = New System.Drawing.Point(151, 52)
        Me.GetTextBox44.MenuManager = Me.MainBarManager
        Me.GetTextBox44.Name = CallerVerifier.GetString2(-1144120420)
        Me.GetTextBox44.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox44.Properties.MaxLength = 50
        Me.GetTextBox44.Properties.PasswordChar = "*"c
        Me.GetTextBox44.Size = New System.Drawing.Size(387, 20)
        Me.GetTextBox44.TabIndex = 528
        '
        'GetLabel46
        '
        Me.GetLabel46.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel46.Appearance.Options.UseForeColor = True
        Me.GetLabel46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel46.Location = New System.Drawing.Point(14, 55)
        Me.GetLabel46.Name = CallerVerifier.GetString2(-1144228727)
        Me.GetLabel46.Size = New System.Drawing.Size(79, 13)
        Me.GetLabel46.TabIndex = 527
        Me.GetLabel46.Text = CallerVerifier.GetString2(-1144326351)
        '
        'GetTextBox48
        '
        Me.GetTextBox48.Location = New System.Drawing.Point(151, 26)
        Me.GetTextBox48.MenuManager = Me.MainBarManager
        Me.GetTextBox48.Name = CallerVerifier.GetString2(-1144120434)
        Me.GetTextBox48.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextBox48.Properties.MaxLength = 50
        Me.GetTextBox48.Size = New System.Drawing.Size(387, 20)
        Me.GetTextBox48.TabIndex = 286
        '
        'GetLabel50
        '
        Me.GetLabel50.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel50.Appearance.Options.UseForeColor = True
        Me.GetLabel50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetLabel50.Location = New System.Drawing.Point(14, 29)
        Me.GetLabel50.Name = CallerVerifier.GetString2(-1144240129)
        Me.GetLabel50.Size = New System.Drawing.Size(35, 13)
        Me.GetLabel50.TabIndex = 287
        Me.GetLabel50.Text = CallerVerifier.GetString2(-1144326374)
        '
        'MainForm14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 595)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1144326380)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144325894)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.FirstTabPage.PerformLayout()
        CType(Me.GetGroup52, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroup52.ResumeLayout(False)
        Me.GetGroup52.PerformLayout()
        CType(Me.GetTextBox60.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox64.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox68.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox72.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox76.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox80.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox84.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox56.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShortCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffsetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriorityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExtraGroup.ResumeLayout(False)
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TagEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WidthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeightEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGrid86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridView88, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdTabPage.ResumeLayout(False)
        CType(Me.GetHyperLink94.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGroup04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroup04.ResumeLayout(False)
        Me.GetGroup04.PerformLayout()
        CType(Me.GetGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroup10.ResumeLayout(False)
        Me.GetGroup10.PerformLayout()
        CType(Me.GetHyperLink12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetHyperLink16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextBox48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
