Partial Public NotInheritable Class RecordEditForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm4))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.FirstButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AddButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.BrowseButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.InfoStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CheckEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ActiveCheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ExitButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CurrencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarksMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CommentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DueDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterDescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ToDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MinAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MinAmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaxAmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterNotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShowDetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveCheckRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemarksMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.FilterNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.BottomBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstButtonItem, Me.SaveButtonItem, Me.ClearButtonItem, Me.PrintButtonItem, Me.InfoStaticItem, Me.BrowseButtonItem, Me.AddButtonItem, Me.EditButtonItem, Me.DeleteButtonItem, Me.ExportButtonItem, Me.SaveItem})
        Me.BarManager1.MainMenu = Me.TopBar
        Me.BarManager1.MaxItemId = 19
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CheckEditRepository, Me.ActiveCheckRepository})
        Me.BarManager1.StatusBar = Me.BottomBar
        '
        'TopBar
        '
        Me.TopBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 0
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AddButtonItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.EditButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteButtonItem)})
        Me.TopBar.OptionsBar.AllowQuickCustomization = False
        Me.TopBar.OptionsBar.DrawDragBorder = False
        Me.TopBar.OptionsBar.MultiLine = True
        Me.TopBar.OptionsBar.UseWholeRow = True
        Me.TopBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'FirstButtonItem
        '
        Me.FirstButtonItem.Caption = CallerVerifier.GetString2(-1144025287)
        Me.FirstButtonItem.Id = 1
        Me.FirstButtonItem.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.FirstButtonItem.Name = CallerVerifier.GetString2(-1144205444)
        '
        'SaveButtonItem
        '
        Me.SaveButtonItem.Caption = CallerVerifier.GetString2(-1144025328)
        Me.SaveButtonItem.Id = 2
        Me.SaveButtonItem.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.SaveButtonItem.Name = CallerVerifier.GetString2(-1144205497)
        '
        'ClearButtonItem
        '
        Me.ClearButtonItem.Caption = CallerVerifier.GetString2(-1144024920)
        Me.ClearButtonItem.Id = 3
        Me.ClearButtonItem.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.ClearButtonItem.Name = CallerVerifier.GetString2(-1144205521)
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Caption = CallerVerifier.GetString2(-1144024956)
        Me.PrintButtonItem.Id = 4
        Me.PrintButtonItem.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.PrintButtonItem.Name = CallerVerifier.GetString2(-1144205517)
        '
        'AddButtonItem
        '
        Me.AddButtonItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.AddButtonItem.Id = 14
        Me.AddButtonItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.AddButtonItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.AddButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditButtonItem
        '
        Me.EditButtonItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.EditButtonItem.Id = 15
        Me.EditButtonItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.EditButtonItem.Name = CallerVerifier.GetString2(-1144024490)
        Me.EditButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportButtonItem
        '
        Me.ExportButtonItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.ExportButtonItem.Id = 17
        Me.ExportButtonItem.ImageOptions.Image = ImageResources.LoadBitmap058()
        Me.ExportButtonItem.Name = CallerVerifier.GetString2(-1143381822)
        Me.ExportButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144149701)
        Me.SaveItem.Id = 18
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.DeleteButtonItem.Caption = CallerVerifier.GetString2(-1143381878)
        Me.DeleteButtonItem.Id = 16
        Me.DeleteButtonItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.DeleteButtonItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.DeleteButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BottomBar
        '
        Me.BottomBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BrowseButtonItem, True)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'BrowseButtonItem
        '
        Me.BrowseButtonItem.Caption = CallerVerifier.GetString2(-1143574622)
        Me.BrowseButtonItem.Id = 10
        Me.BrowseButtonItem.ImageOptions.Image = ImageResources.GetBrowseBitmap()
        Me.BrowseButtonItem.Name = CallerVerifier.GetString2(-1143574641)
        Me.BrowseButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(681, 24)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftDock.Location = New System.Drawing.Point(0, 430)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(681, 26)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.RightDock.Location = New System.Drawing.Point(0, 24)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Size = New System.Drawing.Size(0, 406)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDock.Location = New System.Drawing.Point(681, 24)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(0, 406)
        '
        'InfoStaticItem
        '
        Me.InfoStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoStaticItem.Id = 9
        Me.InfoStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoStaticItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.InfoStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem1.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.InfoStaticItem.SuperTip = SuperToolTip1
        '
        'CheckEditRepository
        '
        Me.CheckEditRepository.AutoHeight = False
        Me.CheckEditRepository.Name = CallerVerifier.GetString2(-1144021229)
        '
        'ActiveCheckRepository
        '
        Me.ActiveCheckRepository.AutoHeight = False
        Me.ActiveCheckRepository.Name = CallerVerifier.GetString2(-1144233732)
        '
        'ExitButtonItem
        '
        Me.ExitButtonItem.Caption = CallerVerifier.GetString2(-1144205058)
        Me.ExitButtonItem.Id = 1
        Me.ExitButtonItem.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.ExitButtonItem.Name = CallerVerifier.GetString2(-1144024000)
        '
        'StatusCountItem
        '
        Me.StatusCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusCountItem.Id = 9
        Me.StatusCountItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusCountItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.StatusCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.StatusCountItem.SuperTip = SuperToolTip2
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'PathEdit
        '
        Me.PathEdit.EditValue = 0.0!
        Me.PathEdit.Location = New System.Drawing.Point(375, 102)
        Me.PathEdit.Name = CallerVerifier.GetString2(-1144891655)
        Me.PathEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PathEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PathEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.PathEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PathEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PathEdit.Size = New System.Drawing.Size(88, 20)
        Me.PathEdit.TabIndex = 645
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.PathEdit)
        Me.InputGroup.Controls.Add(Me.NameEdit)
        Me.InputGroup.Controls.Add(Me.CodeEdit)
        Me.InputGroup.Controls.Add(Me.CurrencyLabel)
        Me.InputGroup.Controls.Add(Me.CodeLabel)
        Me.InputGroup.Controls.Add(Me.OwnerLabel)
        Me.InputGroup.Controls.Add(Me.DescriptionLabel)
        Me.InputGroup.Controls.Add(Me.DescriptionEdit)
        Me.InputGroup.Controls.Add(Me.AmountEdit)
        Me.InputGroup.Controls.Add(Me.QuantityEdit)
        Me.InputGroup.Controls.Add(Me.QuantityLabel)
        Me.InputGroup.Controls.Add(Me.AmountLabel)
        Me.InputGroup.Controls.Add(Me.DateLabel)
        Me.InputGroup.Controls.Add(Me.ReferenceEdit)
        Me.InputGroup.Controls.Add(Me.NotesEdit)
        Me.InputGroup.Controls.Add(Me.NotesLabel)
        Me.InputGroup.Location = New System.Drawing.Point(14, 159)
        Me.InputGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.InputGroup.Size = New System.Drawing.Size(481, 129)
        Me.InputGroup.TabIndex = 644
        Me.InputGroup.Text = CallerVerifier.GetString2(-1143574635)
        '
        'NameEdit
        '
        Me.NameEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.NameEdit.EnterMoveNextControl = True
        Me.NameEdit.Location = New System.Drawing.Point(135, 24)
        Me.NameEdit.Name = CallerVerifier.GetString2(-1144287929)
        Me.NameEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.NameEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NameEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.NameEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Size = New System.Drawing.Size(87, 20)
        Me.NameEdit.TabIndex = 597
        '
        'CodeEdit
        '
        Me.CodeEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.CodeEdit.EnterMoveNextControl = True
        Me.CodeEdit.Location = New System.Drawing.Point(135, 102)
        Me.CodeEdit.Name = CallerVerifier.GetString2(-1144287442)
        Me.CodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.CodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(87, 20)
        Me.CodeEdit.TabIndex = 628
        '
        'CurrencyLabel
        '
        Me.CurrencyLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CurrencyLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CurrencyLabel.Appearance.Options.UseFont = True
        Me.CurrencyLabel.Appearance.Options.UseForeColor = True
        Me.CurrencyLabel.Location = New System.Drawing.Point(8, 105)
        Me.CurrencyLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.CurrencyLabel.Size = New System.Drawing.Size(82, 13)
        Me.CurrencyLabel.TabIndex = 629
        Me.CurrencyLabel.Text = CallerVerifier.GetString2(-1144287440)
        '
        'CodeLabel
        '
        Me.CodeLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeLabel.Appearance.Options.UseFont = True
        Me.CodeLabel.Location = New System.Drawing.Point(8, 27)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.CodeLabel.Size = New System.Drawing.Size(78, 13)
        Me.CodeLabel.TabIndex = 598
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1144287918)
        '
        'OwnerLabel
        '
        Me.OwnerLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.OwnerLabel.Appearance.Options.UseForeColor = True
        Me.OwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OwnerLabel.Location = New System.Drawing.Point(241, 105)
        Me.OwnerLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.OwnerLabel.Size = New System.Drawing.Size(127, 13)
        Me.OwnerLabel.TabIndex = 641
        Me.OwnerLabel.Text = CallerVerifier.GetString2(-1144287602)
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DescriptionLabel.Appearance.Options.UseFont = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(8, 53)
        Me.DescriptionLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.DescriptionLabel.Size = New System.Drawing.Size(104, 13)
        Me.DescriptionLabel.TabIndex = 621
        Me.DescriptionLabel.Text = CallerVerifier.GetString2(-1144287743)
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.DescriptionEdit.EnterMoveNextControl = True
        Me.DescriptionEdit.Location = New System.Drawing.Point(375, 50)
        Me.DescriptionEdit.Name = CallerVerifier.GetString2(-1144287365)
        Me.DescriptionEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DescriptionEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DescriptionEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.DescriptionEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DescriptionEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DescriptionEdit.Properties.ReadOnly = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(88, 20)
        Me.DescriptionEdit.TabIndex = 626
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(135, 50)
        Me.AmountEdit.Name = CallerVerifier.GetString2(-1144287695)
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Size = New System.Drawing.Size(87, 20)
        Me.AmountEdit.TabIndex = 620
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.QuantityEdit.Location = New System.Drawing.Point(375, 76)
        Me.QuantityEdit.Name = CallerVerifier.GetString2(-1144287980)
        Me.QuantityEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.QuantityEdit.Properties.Appearance.Options.UseForeColor = True
        Me.QuantityEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.QuantityEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.QuantityEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.QuantityEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.QuantityEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QuantityEdit.Properties.ReadOnly = True
        Me.QuantityEdit.Properties.ValidateOnEnterKey = True
        Me.QuantityEdit.Size = New System.Drawing.Size(88, 20)
        Me.QuantityEdit.TabIndex = 638
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.QuantityLabel.Appearance.Options.UseForeColor = True
        Me.QuantityLabel.Location = New System.Drawing.Point(241, 79)
        Me.QuantityLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.QuantityLabel.Size = New System.Drawing.Size(101, 13)
        Me.QuantityLabel.TabIndex = 637
        Me.QuantityLabel.Text = CallerVerifier.GetString2(-1144287496)
        '
        'AmountLabel
        '
        Me.AmountLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountLabel.Appearance.Options.UseFont = True
        Me.AmountLabel.Location = New System.Drawing.Point(241, 53)
        Me.AmountLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.AmountLabel.Size = New System.Drawing.Size(71, 13)
        Me.AmountLabel.TabIndex = 627
        Me.AmountLabel.Text = CallerVerifier.GetString2(-1144287409)
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.Location = New System.Drawing.Point(8, 79)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.DateLabel.Size = New System.Drawing.Size(117, 13)
        Me.DateLabel.TabIndex = 623
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144287293)
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.ReferenceEdit.EnterMoveNextControl = True
        Me.ReferenceEdit.Location = New System.Drawing.Point(375, 24)
        Me.ReferenceEdit.Name = CallerVerifier.GetString2(-1144287312)
        Me.ReferenceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ReferenceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReferenceEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.ReferenceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ReferenceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ReferenceEdit.Properties.ReadOnly = True
        Me.ReferenceEdit.Size = New System.Drawing.Size(88, 20)
        Me.ReferenceEdit.TabIndex = 624
        '
        'NotesEdit
        '
        Me.NotesEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.NotesEdit.EnterMoveNextControl = True
        Me.NotesEdit.Location = New System.Drawing.Point(135, 76)
        Me.NotesEdit.Name = CallerVerifier.GetString2(-1144287234)
        Me.NotesEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.NotesEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NotesEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.NotesEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.NotesEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NotesEdit.Properties.ReadOnly = True
        Me.NotesEdit.Size = New System.Drawing.Size(87, 20)
        Me.NotesEdit.TabIndex = 622
        '
        'NotesLabel
        '
        Me.NotesLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NotesLabel.Appearance.Options.UseFont = True
        Me.NotesLabel.Location = New System.Drawing.Point(241, 27)
        Me.NotesLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.NotesLabel.Size = New System.Drawing.Size(78, 13)
        Me.NotesLabel.TabIndex = 625
        Me.NotesLabel.Text = CallerVerifier.GetString2(-1144287360)
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReferenceLabel.Location = New System.Drawing.Point(337, 138)
        Me.ReferenceLabel.Name = CallerVerifier.GetString2(-1144226709)
        Me.ReferenceLabel.Size = New System.Drawing.Size(93, 13)
        Me.ReferenceLabel.TabIndex = 643
        Me.ReferenceLabel.Text = CallerVerifier.GetString2(-1144287631)
        '
        'OwnerEdit
        '
        Me.OwnerEdit.EditValue = CallerVerifier.GetString2(-1144287702)
        Me.OwnerEdit.EnterMoveNextControl = True
        Me.OwnerEdit.Location = New System.Drawing.Point(437, 135)
        Me.OwnerEdit.Name = CallerVerifier.GetString2(-1144125052)
        Me.OwnerEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Strikeout)
        Me.OwnerEdit.Properties.Appearance.Options.UseFont = True
        Me.OwnerEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.OwnerEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OwnerEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.OwnerEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OwnerEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OwnerEdit.Size = New System.Drawing.Size(58, 20)
        Me.OwnerEdit.TabIndex = 642
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.EnterMoveNextControl = True
        Me.CategoryLookUp.Location = New System.Drawing.Point(436, 82)
        Me.CategoryLookUp.Name = CallerVerifier.GetString2(-1144287531)
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 10
        Me.CategoryLookUp.Properties.NullText = String.Empty
        Me.CategoryLookUp.Size = New System.Drawing.Size(159, 20)
        Me.CategoryLookUp.TabIndex = 640
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CategoryLabel.Appearance.Options.UseFont = True
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(363, 85)
        Me.CategoryLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.CategoryLabel.Size = New System.Drawing.Size(67, 13)
        Me.CategoryLabel.TabIndex = 639
        Me.CategoryLabel.Text = CallerVerifier.GetString2(-1144287581)
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(504, 138)
        Me.StatusLabel.Name = CallerVerifier.GetString2(-1144239077)
        Me.StatusLabel.Size = New System.Drawing.Size(32, 13)
        Me.StatusLabel.TabIndex = 636
        Me.StatusLabel.Text = CallerVerifier.GetString2(-1144211503)
        '
        'RemarksMemo
        '
        Me.RemarksMemo.Location = New System.Drawing.Point(504, 157)
        Me.RemarksMemo.Name = CallerVerifier.GetString2(-1144237197)
        Me.RemarksMemo.Size = New System.Drawing.Size(165, 131)
        Me.RemarksMemo.TabIndex = 635
        '
        'CommentEdit
        '
        Me.CommentEdit.EnterMoveNextControl = True
        Me.CommentEdit.Location = New System.Drawing.Point(194, 56)
        Me.CommentEdit.Name = CallerVerifier.GetString2(-1143377890)
        Me.CommentEdit.Properties.Mask.BeepOnError = True
        Me.CommentEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144287947)
        Me.CommentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.CommentEdit.Properties.MaxLength = 10
        Me.CommentEdit.Size = New System.Drawing.Size(41, 20)
        Me.CommentEdit.TabIndex = 633
        '
        'DueDateEdit
        '
        Me.DueDateEdit.EditValue = Nothing
        Me.DueDateEdit.EnterMoveNextControl = True
        Me.DueDateEdit.Location = New System.Drawing.Point(103, 56)
        Me.DueDateEdit.Name = CallerVerifier.GetString2(-1144104745)
        Me.DueDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DueDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DueDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DueDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DueDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DueDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DueDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DueDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.DueDateEdit.Properties.ShowWeekNumbers = True
        Me.DueDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DueDateEdit.TabIndex = 2
        '
        'DueDateLabel
        '
        Me.DueDateLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.DueDateLabel.Appearance.Options.UseFont = True
        Me.DueDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DueDateLabel.Location = New System.Drawing.Point(13, 59)
        Me.DueDateLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.DueDateLabel.Size = New System.Drawing.Size(66, 13)
        Me.DueDateLabel.TabIndex = 634
        Me.DueDateLabel.Text = CallerVerifier.GetString2(-1144282212)
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.FilterNameEdit)
        Me.FilterGroup.Controls.Add(Me.FilterValueEdit)
        Me.FilterGroup.Controls.Add(Me.FilterNameLabel)
        Me.FilterGroup.Controls.Add(Me.FilterValueLabel)
        Me.FilterGroup.Controls.Add(Me.FilterDescriptionLabel)
        Me.FilterGroup.Controls.Add(Me.FromDateEdit)
        Me.FilterGroup.Controls.Add(Me.ToDateEdit)
        Me.FilterGroup.Controls.Add(Me.MinAmountEdit)
        Me.FilterGroup.Controls.Add(Me.MinAmountLabel)
        Me.FilterGroup.Controls.Add(Me.MaxAmountLabel)
        Me.FilterGroup.Controls.Add(Me.StartLabel)
        Me.FilterGroup.Controls.Add(Me.StartEdit)
        Me.FilterGroup.Controls.Add(Me.EndEdit)
        Me.FilterGroup.Controls.Add(Me.FilterNotesLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(14, 294)
        Me.FilterGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.FilterGroup.Size = New System.Drawing.Size(481, 129)
        Me.FilterGroup.TabIndex = 649
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1143574708)
        '
        'FilterNameEdit
        '
        Me.FilterNameEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.FilterNameEdit.EnterMoveNextControl = True
        Me.FilterNameEdit.Location = New System.Drawing.Point(135, 24)
        Me.FilterNameEdit.Name = CallerVerifier.GetString2(-1143574727)
        Me.FilterNameEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FilterNameEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FilterNameEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.FilterNameEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FilterNameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FilterNameEdit.Properties.ReadOnly = True
        Me.FilterNameEdit.Size = New System.Drawing.Size(87, 20)
        Me.FilterNameEdit.TabIndex = 597
        '
        'FilterValueEdit
        '
        Me.FilterValueEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.FilterValueEdit.EnterMoveNextControl = True
        Me.FilterValueEdit.Location = New System.Drawing.Point(135, 102)
        Me.FilterValueEdit.Name = CallerVerifier.GetString2(-1143574773)
        Me.FilterValueEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FilterValueEdit.Properties.Appearance.Options.UseForeColor = True
        Me.FilterValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FilterValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FilterValueEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.FilterValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FilterValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FilterValueEdit.Properties.ReadOnly = True
        Me.FilterValueEdit.Size = New System.Drawing.Size(87, 20)
        Me.FilterValueEdit.TabIndex = 628
        '
        'FilterNameLabel
        '
        Me.FilterNameLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterNameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FilterNameLabel.Appearance.Options.UseFont = True
        Me.FilterNameLabel.Appearance.Options.UseForeColor = True
        Me.FilterNameLabel.Location = New System.Drawing.Point(8, 105)
        Me.FilterNameLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.FilterNameLabel.Size = New System.Drawing.Size(82, 13)
        Me.FilterNameLabel.TabIndex = 629
        Me.FilterNameLabel.Text = CallerVerifier.GetString2(-1144287440)
        '
        'FilterValueLabel
        '
        Me.FilterValueLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterValueLabel.Appearance.Options.UseFont = True
        Me.FilterValueLabel.Location = New System.Drawing.Point(8, 27)
        Me.FilterValueLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.FilterValueLabel.Size = New System.Drawing.Size(78, 13)
        Me.FilterValueLabel.TabIndex = 598
        Me.FilterValueLabel.Text = CallerVerifier.GetString2(-1144287918)
        '
        'FilterDescriptionLabel
        '
        Me.FilterDescriptionLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterDescriptionLabel.Appearance.Options.UseFont = True
        Me.FilterDescriptionLabel.Location = New System.Drawing.Point(8, 53)
        Me.FilterDescriptionLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.FilterDescriptionLabel.Size = New System.Drawing.Size(104, 13)
        Me.FilterDescriptionLabel.TabIndex = 621
        Me.FilterDescriptionLabel.Text = CallerVerifier.GetString2(-1144287743)
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.FromDateEdit.EnterMoveNextControl = True
        Me.FromDateEdit.Location = New System.Drawing.Point(375, 50)
        Me.FromDateEdit.Name = CallerVerifier.GetString2(-1143574756)
        Me.FromDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FromDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.FromDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ReadOnly = True
        Me.FromDateEdit.Size = New System.Drawing.Size(88, 20)
        Me.FromDateEdit.TabIndex = 626
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.ToDateEdit.EnterMoveNextControl = True
        Me.ToDateEdit.Location = New System.Drawing.Point(135, 50)
        Me.ToDateEdit.Name = CallerVerifier.GetString2(-1143574297)
        Me.ToDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ToDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.ToDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ReadOnly = True
        Me.ToDateEdit.Size = New System.Drawing.Size(87, 20)
        Me.ToDateEdit.TabIndex = 620
        '
        'MinAmountEdit
        '
        Me.MinAmountEdit.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.MinAmountEdit.Location = New System.Drawing.Point(375, 76)
        Me.MinAmountEdit.Name = CallerVerifier.GetString2(-1143574282)
        Me.MinAmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.MinAmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.MinAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MinAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MinAmountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.MinAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.MinAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinAmountEdit.Properties.ReadOnly = True
        Me.MinAmountEdit.Properties.ValidateOnEnterKey = True
        Me.MinAmountEdit.Size = New System.Drawing.Size(88, 20)
        Me.MinAmountEdit.TabIndex = 638
        '
        'MinAmountLabel
        '
        Me.MinAmountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.MinAmountLabel.Appearance.Options.UseForeColor = True
        Me.MinAmountLabel.Location = New System.Drawing.Point(241, 79)
        Me.MinAmountLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.MinAmountLabel.Size = New System.Drawing.Size(101, 13)
        Me.MinAmountLabel.TabIndex = 637
        Me.MinAmountLabel.Text = CallerVerifier.GetString2(-1144287496)
        '
        'MaxAmountLabel
        '
        Me.MaxAmountLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MaxAmountLabel.Appearance.Options.UseFont = True
        Me.MaxAmountLabel.Location = New System.Drawing.Point(241, 53)
        Me.MaxAmountLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.MaxAmountLabel.Size = New System.Drawing.Size(71, 13)
        Me.MaxAmountLabel.TabIndex = 627
        Me.MaxAmountLabel.Text = CallerVerifier.GetString2(-1144287409)
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartLabel.Appearance.Options.UseFont = True
        Me.StartLabel.Location = New System.Drawing.Point(8, 79)
        Me.StartLabel.Name = CallerVerifier.GetString2(-1144226502)
        Me.StartLabel.Size = New System.Drawing.Size(117, 13)
        Me.StartLabel.TabIndex = 623
        Me.StartLabel.Text = CallerVerifier.GetString2(-1144287293)
        '
        'StartEdit
        '
        Me.StartEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.StartEdit.EnterMoveNextControl = True
        Me.StartEdit.Location = New System.Drawing.Point(375, 24)
        Me.StartEdit.Name = CallerVerifier.GetString2(-1143574311)
        Me.StartEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.StartEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.StartEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.StartEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartEdit.Properties.ReadOnly = True
        Me.StartEdit.Size = New System.Drawing.Size(88, 20)
        Me.StartEdit.TabIndex = 624
        '
        'EndEdit
        '
        Me.EndEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.EndEdit.EnterMoveNextControl = True
        Me.EndEdit.Location = New System.Drawing.Point(135, 76)
        Me.EndEdit.Name = CallerVerifier.GetString2(-1143574360)
        Me.EndEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.EndEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.EndEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EndEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndEdit.Properties.ReadOnly = True
        Me.EndEdit.Size = New System.Drawing.Size(87, 20)
        Me.EndEdit.TabIndex = 622
        '
        'FilterNotesLabel
        '
        Me.FilterNotesLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterNotesLabel.Appearance.Options.UseFont = True
        Me.FilterNotesLabel.Location = New System.Drawing.Point(241, 27)
        Me.FilterNotesLabel.Name = CallerVerifier.GetString2(-1144229393)
        Me.FilterNotesLabel.Size = New System.Drawing.Size(78, 13)
        Me.FilterNotesLabel.TabIndex = 625
        Me.FilterNotesLabel.Text = CallerVerifier.GetString2(-1144287360)
        '
        'SearchButton
        '
        Me.SearchButton.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.SearchButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SearchButton.Location = New System.Drawing.Point(501, 294)
        Me.SearchButton.Name = CallerVerifier.GetString2(-1144237430)
        Me.SearchButton.Size = New System.Drawing.Size(23, 20)
        Me.SearchButton.TabIndex = 650
        Me.SearchButton.TabStop = False
        Me.SearchButton.ToolTip = CallerVerifier.GetString2(-1143574340)
        '
        'ExportLabel
        '
        Me.ExportLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExportLabel.Appearance.Options.UseFont = True
        Me.ExportLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ExportLabel.Location = New System.Drawing.Point(371, 32)
        Me.ExportLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.ExportLabel.Size = New System.Drawing.Size(46, 13)
        Me.ExportLabel.TabIndex = 657
        Me.ExportLabel.Text = CallerVerifier.GetString2(-1144282745)
        '
        'ExportPathEdit
        '
        Me.ExportPathEdit.Location = New System.Drawing.Point(437, 30)
        Me.ExportPathEdit.Name = CallerVerifier.GetString2(-1144102876)
        Me.ExportPathEdit.Properties.Mask.BeepOnError = True
        Me.ExportPathEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144235411)
        Me.ExportPathEdit.Properties.MaxLength = 10
        Me.ExportPathEdit.Properties.ReadOnly = True
        Me.ExportPathEdit.Size = New System.Drawing.Size(61, 20)
        Me.ExportPathEdit.TabIndex = 658
        '
        'SortLookUp
        '
        Me.SortLookUp.EnterMoveNextControl = True
        Me.SortLookUp.Location = New System.Drawing.Point(103, 30)
        Me.SortLookUp.Name = CallerVerifier.GetString2(-1144287029)
        Me.SortLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortLookUp.Properties.DropDownRows = 10
        Me.SortLookUp.Properties.NullText = String.Empty
        Me.SortLookUp.Size = New System.Drawing.Size(233, 20)
        Me.SortLookUp.TabIndex = 1
        '
        'SortLabel
        '
        Me.SortLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SortLabel.Appearance.Options.UseFont = True
        Me.SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SortLabel.Location = New System.Drawing.Point(13, 33)
        Me.SortLabel.Name = CallerVerifier.GetString2(-1144249862)
        Me.SortLabel.Size = New System.Drawing.Size(74, 13)
        Me.SortLabel.TabIndex = 655
        Me.SortLabel.Text = CallerVerifier.GetString2(-1144287009)
        '
        'ResetButton
        '
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap0992()
        Me.ResetButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ResetButton.Location = New System.Drawing.Point(596, 55)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.ResetButton.Size = New System.Drawing.Size(25, 20)
        Me.ResetButton.TabIndex = 664
        Me.ResetButton.TabStop = False
        Me.ResetButton.Text = CallerVerifier.GetString2(-1143378431)
        Me.ResetButton.ToolTip = CallerVerifier.GetString2(-1143381781)
        '
        'ResetEdit
        '
        Me.ResetEdit.EnterMoveNextControl = True
        Me.ResetEdit.Location = New System.Drawing.Point(436, 54)
        Me.ResetEdit.MenuManager = Me.BarManager1
        Me.ResetEdit.Name = CallerVerifier.GetString2(-1143418422)
        Me.ResetEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResetEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ResetEdit.Properties.Appearance.Options.UseFont = True
        Me.ResetEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ResetEdit.Properties.ReadOnly = True
        Me.ResetEdit.Size = New System.Drawing.Size(159, 22)
        Me.ResetEdit.TabIndex = 663
        Me.ResetEdit.TabStop = False
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.CloseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(311, 108)
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.CloseButton.Size = New System.Drawing.Size(25, 20)
        Me.CloseButton.TabIndex = 674
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = CallerVerifier.GetString2(-1144102569)
        '
        'FirstLookUp
        '
        Me.FirstLookUp.EnterMoveNextControl = True
        Me.FirstLookUp.Location = New System.Drawing.Point(103, 108)
        Me.FirstLookUp.MenuManager = Me.BarManager1
        Me.FirstLookUp.Name = CallerVerifier.GetString2(-1144287048)
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.DropDownRows = 10
        Me.FirstLookUp.Properties.NullText = String.Empty
        Me.FirstLookUp.Size = New System.Drawing.Size(208, 20)
        Me.FirstLookUp.TabIndex = 673
        '
        'FirstLabel
        '
        Me.FirstLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstLabel.Appearance.Options.UseFont = True
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstLabel.Location = New System.Drawing.Point(14, 111)
        Me.FirstLabel.Name = CallerVerifier.GetString2(-1144250334)
        Me.FirstLabel.Size = New System.Drawing.Size(73, 13)
        Me.FirstLabel.TabIndex = 672
        Me.FirstLabel.Text = CallerVerifier.GetString2(-1144287090)
        '
        'ShowDetailsButton
        '
        Me.ShowDetailsButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ShowDetailsButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ShowDetailsButton.Location = New System.Drawing.Point(311, 82)
        Me.ShowDetailsButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ShowDetailsButton.Size = New System.Drawing.Size(25, 20)
        Me.ShowDetailsButton.TabIndex = 671
        Me.ShowDetailsButton.TabStop = False
        Me.ShowDetailsButton.Text = CallerVerifier.GetString2(-1144102403)
        '
        'SecondLookUp
        '
        Me.SecondLookUp.EnterMoveNextControl = True
        Me.SecondLookUp.Location = New System.Drawing.Point(103, 82)
        Me.SecondLookUp.MenuManager = Me.BarManager1
        Me.SecondLookUp.Name = CallerVerifier.GetString2(-1144287133)
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 10
        Me.SecondLookUp.Properties.NullText = String.Empty
        Me.SecondLookUp.Size = New System.Drawing.Size(208, 20)
        Me.SecondLookUp.TabIndex = 670
        '
        'SecondLabel
        '
        Me.SecondLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondLabel.Appearance.Options.UseFont = True
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondLabel.Location = New System.Drawing.Point(14, 85)
        Me.SecondLabel.Name = CallerVerifier.GetString2(-1144240917)
        Me.SecondLabel.Size = New System.Drawing.Size(69, 13)
        Me.SecondLabel.TabIndex = 669
        Me.SecondLabel.Text = CallerVerifier.GetString2(-1144287118)
        '
        'DeleteButton
        '
        Me.DeleteButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.DeleteButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DeleteButton.Location = New System.Drawing.Point(595, 108)
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.DeleteButton.Size = New System.Drawing.Size(25, 20)
        Me.DeleteButton.TabIndex = 677
        Me.DeleteButton.TabStop = False
        Me.DeleteButton.Text = CallerVerifier.GetString2(-1144060657)
        '
        'ThirdLookUp
        '
        Me.ThirdLookUp.EnterMoveNextControl = True
        Me.ThirdLookUp.Location = New System.Drawing.Point(436, 108)
        Me.ThirdLookUp.MenuManager = Me.BarManager1
        Me.ThirdLookUp.Name = CallerVerifier.GetString2(-1144287151)
        Me.ThirdLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookUp.Properties.DropDownRows = 10
        Me.ThirdLookUp.Properties.NullText = String.Empty
        Me.ThirdLookUp.Size = New System.Drawing.Size(159, 20)
        Me.ThirdLookUp.TabIndex = 676
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirdLabel.Appearance.Options.UseFont = True
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThirdLabel.Location = New System.Drawing.Point(387, 111)
        Me.ThirdLabel.Name = CallerVerifier.GetString2(-1144240390)
        Me.ThirdLabel.Size = New System.Drawing.Size(43, 13)
        Me.ThirdLabel.TabIndex = 675
        Me.ThirdLabel.Text = CallerVerifier.GetString2(-1144287188)
        '
        'RecordEditForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 456)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.ThirdLookUp)
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.FirstLookUp)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.ShowDetailsButton)
        Me.Controls.Add(Me.SecondLookUp)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.ResetEdit)
        Me.Controls.Add(Me.ExportLabel)
        Me.Controls.Add(Me.ExportPathEdit)
        Me.Controls.Add(Me.SortLookUp)
        Me.Controls.Add(Me.SortLabel)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.InputGroup)
        Me.Controls.Add(Me.ReferenceLabel)
        Me.Controls.Add(Me.OwnerEdit)
        Me.Controls.Add(Me.CategoryLookUp)
        Me.Controls.Add(Me.CategoryLabel)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.RemarksMemo)
        Me.Controls.Add(Me.CommentEdit)
        Me.Controls.Add(Me.DueDateEdit)
        Me.Controls.Add(Me.DueDateLabel)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143574453)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143574484)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144831493)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveCheckRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemarksMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.FilterNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AddButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents BrowseButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents InfoStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CheckEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ActiveCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ExitButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RemarksMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CommentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DueDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DueDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterDescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MinAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MinAmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaxAmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterNotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SortLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowDetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl

End Class
