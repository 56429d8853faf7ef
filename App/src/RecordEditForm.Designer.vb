<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm))
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.NavigateFirstItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviousItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NextItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LastItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CheckRepositoryOne = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CheckRepositoryTwo = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PickButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.IncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ValidatedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ArchivedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FlagCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StateCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.KindCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FindButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RequiredLabelOne = New DevExpress.XtraEditors.LabelControl()
        Me.RequiredLabelTwo = New DevExpress.XtraEditors.LabelControl()
        Me.RequiredHintLabel = New System.Windows.Forms.Label()
        Me.SortEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.SortLabel = New System.Windows.Forms.Label()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LimitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionOneCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.LimitCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckRepositoryOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckRepositoryTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.GeneralTabPage.SuspendLayout()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidatedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchivedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KindCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.NavigateFirstItem, Me.PreviousItem, Me.NextItem, Me.LastItem, Me.CloseItem, Me.StatusStaticItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 12
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CheckRepositoryOne, Me.CheckRepositoryTwo})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "MainMenu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NavigateFirstItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviousItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LastItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "MainMenu"
        '
        'NavigateFirstItem
        '
        Me.NavigateFirstItem.Caption = "&Nuovo" & vbCrLf & "(CTRL+N)    "
        Me.NavigateFirstItem.Id = 1
        Me.NavigateFirstItem.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.NavigateFirstItem.Name = "NavigateFirstItem"
        '
        'PreviousItem
        '
        Me.PreviousItem.Caption = "&Elimina" & vbCrLf & "(CANC)    "
        Me.PreviousItem.Id = 2
        Me.PreviousItem.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.PreviousItem.Name = "PreviousItem"
        '
        'NextItem
        '
        Me.NextItem.Caption = "&Annulla" & vbCrLf & "(CTRL+P)    "
        Me.NextItem.Id = 3
        Me.NextItem.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.NextItem.Name = "NextItem"
        '
        'LastItem
        '
        Me.LastItem.Caption = "&Salva" & vbCrLf & "(CTRL+S)    "
        Me.LastItem.Id = 4
        Me.LastItem.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.LastItem.Name = "LastItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatoBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatoBar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "&Stampa" & vbCrLf & "(CTRL+P)    "
        Me.SaveItem.Id = 0
        Me.SaveItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "&Stampa" & vbCrLf & "(CTRL+P)    "
        Me.CloseItem.Id = 5
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(922, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 514)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(922, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 490)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(922, 24)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 490)
        '
        'StatusStaticItem
        '
        Me.StatusStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusStaticItem.Id = 9
        Me.StatusStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusStaticItem.Name = "StatusStaticItem"
        Me.StatusStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "<b>Log di Sistema</b>"
        ToolTipItem1.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>F4</b>"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusStaticItem.SuperTip = SuperToolTip1
        '
        'CheckRepositoryOne
        '
        Me.CheckRepositoryOne.AutoHeight = False
        Me.CheckRepositoryOne.Name = "CheckRepositoryOne"
        '
        'CheckRepositoryTwo
        '
        Me.CheckRepositoryTwo.AutoHeight = False
        Me.CheckRepositoryTwo.Name = "CheckRepositoryTwo"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Stampa"
        Me.RefreshItem.Id = 1
        Me.RefreshItem.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.RefreshItem.Name = "RefreshItem"
        '
        'CountStaticItem
        '
        Me.CountStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CountStaticItem.Id = 9
        Me.CountStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.CountStaticItem.Name = "CountStaticItem"
        Me.CountStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "<b>Log di Sistema</b>"
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "<b>F4</b>"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.CountStaticItem.SuperTip = SuperToolTip2
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CodeLabel.Location = New System.Drawing.Point(13, 42)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(52, 13)
        Me.CodeLabel.TabIndex = 26
        Me.CodeLabel.Text = "Descrizione"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(78, 39)
        Me.CodeEdit.MenuManager = Me.BarManager
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.Mask.EditMask = "undifined"
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.ValidateOnEnterKey = True
        Me.CodeEdit.Size = New System.Drawing.Size(264, 20)
        Me.CodeEdit.TabIndex = 5
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DescriptionLabel.Location = New System.Drawing.Point(16, 36)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(100, 13)
        ToolTipTitleItem5.Text = "<b>Obbligatorio</b>"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Il numero di Listino associato al Centro di Costo"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.DescriptionLabel.SuperTip = SuperToolTip3
        Me.DescriptionLabel.TabIndex = 63
        Me.DescriptionLabel.Text = "Nome Cliente"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(132, 33)
        Me.CategoryLookUp.MenuManager = Me.BarManager
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.NullText = String.Empty
        Me.CategoryLookUp.Size = New System.Drawing.Size(131, 20)
        ToolTipTitleItem6.Text = "<b>Obbligatorio</b>"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = resources.GetString("ToolTipTitleItem7.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        Me.CategoryLookUp.SuperTip = SuperToolTip4
        Me.CategoryLookUp.TabIndex = 79
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(13, 16)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(39, 13)
        Me.TitleLabel.TabIndex = 87
        Me.TitleLabel.Text = "Codice"
        '
        'IdEdit
        '
        Me.IdEdit.Location = New System.Drawing.Point(78, 13)
        Me.IdEdit.MenuManager = Me.BarManager
        Me.IdEdit.Name = "IdEdit"
        Me.IdEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.IdEdit.Properties.Mask.BeepOnError = True
        Me.IdEdit.Properties.Mask.EditMask = "undifined"
        Me.IdEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.IdEdit.Properties.ValidateOnEnterKey = True
        Me.IdEdit.Size = New System.Drawing.Size(70, 20)
        Me.IdEdit.TabIndex = 86
        '
        'SeparatorLabel
        '
        Me.SeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeparatorLabel.Location = New System.Drawing.Point(224, 16)
        Me.SeparatorLabel.Name = "SeparatorLabel"
        Me.SeparatorLabel.Size = New System.Drawing.Size(25, 13)
        Me.SeparatorLabel.TabIndex = 89
        Me.SeparatorLabel.Text = "Long."
        '
        'SecondaryCodeEdit
        '
        Me.SecondaryCodeEdit.Location = New System.Drawing.Point(272, 13)
        Me.SecondaryCodeEdit.MenuManager = Me.BarManager
        Me.SecondaryCodeEdit.Name = "SecondaryCodeEdit"
        Me.SecondaryCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondaryCodeEdit.Properties.Mask.BeepOnError = True
        Me.SecondaryCodeEdit.Properties.Mask.EditMask = "undifined"
        Me.SecondaryCodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondaryCodeEdit.Properties.ValidateOnEnterKey = True
        Me.SecondaryCodeEdit.Size = New System.Drawing.Size(70, 20)
        Me.SecondaryCodeEdit.TabIndex = 88
        '
        'EnabledCheck
        '
        Me.EnabledCheck.Location = New System.Drawing.Point(189, 59)
        Me.EnabledCheck.MenuManager = Me.BarManager
        Me.EnabledCheck.Name = "EnabledCheck"
        Me.EnabledCheck.Properties.Caption = "Attivo"
        Me.EnabledCheck.Size = New System.Drawing.Size(127, 20)
        Me.EnabledCheck.TabIndex = 90
        Me.EnabledCheck.ToolTip = "Seleziona se il Cliente è attivo"
        '
        'ValueEdit
        '
        Me.ValueEdit.EditValue = "0000"
        Me.ValueEdit.Location = New System.Drawing.Point(132, 59)
        Me.ValueEdit.MenuManager = Me.BarManager
        Me.ValueEdit.Name = "ValueEdit"
        Me.ValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValueEdit.Properties.Mask.EditMask = "n0"
        Me.ValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueEdit.Properties.NullText = "0000"
        Me.ValueEdit.Size = New System.Drawing.Size(51, 20)
        Me.ValueEdit.TabIndex = 96
        Me.ValueEdit.ToolTip = "Codice che verrà riportato nelle fatture, ordini e preventivi"
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ValueLabel.Location = New System.Drawing.Point(16, 62)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(77, 13)
        Me.ValueLabel.TabIndex = 95
        Me.ValueLabel.Text = "3 Cifre"
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.PickButton)
        Me.MainGroup.Controls.Add(Me.PriceLabel)
        Me.MainGroup.Controls.Add(Me.QuantityEdit)
        Me.MainGroup.Controls.Add(Me.DescriptionLabel)
        Me.MainGroup.Controls.Add(Me.CategoryLookUp)
        Me.MainGroup.Controls.Add(Me.EnabledCheck)
        Me.MainGroup.Controls.Add(Me.ValueLabel)
        Me.MainGroup.Controls.Add(Me.ValueEdit)
        Me.MainGroup.Location = New System.Drawing.Point(13, 65)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(329, 107)
        Me.MainGroup.TabIndex = 106
        Me.MainGroup.Text = "ftp"
        '
        'PickButton
        '
        Me.PickButton.ImageOptions.Image = ImageResources.GetBitmap1103()
        Me.PickButton.Location = New System.Drawing.Point(102, 59)
        Me.PickButton.Name = "PickButton"
        Me.PickButton.Size = New System.Drawing.Size(24, 20)
        ToolTipTitleItem8.Text = "<b>Obbligatorio</b>"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Calcola il primo codice disponibile"
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.PickButton.SuperTip = SuperToolTip5
        Me.PickButton.TabIndex = 535
        Me.PickButton.TabStop = False
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PriceLabel.Location = New System.Drawing.Point(16, 85)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Size = New System.Drawing.Size(92, 13)
        ToolTipTitleItem9.Text = "<b>Obbligatorio</b>"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Porta di Accesso del certificato Server-to-Client" & vbCrLf & vbCrLf & "Può essere uno dei seguenti valori:" & vbCrLf & "21 - Porta di Default Standard per SSL/TLS" & vbCrLf & "22 - Porta Sicura"
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.PriceLabel.SuperTip = SuperToolTip6
        Me.PriceLabel.TabIndex = 534
        Me.PriceLabel.Text = "ftp Port (21 or 22)"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.Location = New System.Drawing.Point(132, 82)
        Me.QuantityEdit.MenuManager = Me.BarManager
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.QuantityEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.QuantityEdit.Properties.Mask.BeepOnError = True
        Me.QuantityEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QuantityEdit.Properties.ValidateOnEnterKey = True
        Me.QuantityEdit.Size = New System.Drawing.Size(52, 20)
        Me.QuantityEdit.TabIndex = 533
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FileLabel.Location = New System.Drawing.Point(16, 57)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(141, 13)
        Me.FileLabel.TabIndex = 106
        Me.FileLabel.Text = "ftp Contact S-to-C Security"
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(18, 76)
        Me.FilePathEdit.MenuManager = Me.BarManager
        Me.FilePathEdit.Name = "FilePathEdit"
        Me.FilePathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilePathEdit.Size = New System.Drawing.Size(348, 20)
        Me.FilePathEdit.TabIndex = 104
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(366, 76)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 105
        Me.BrowseButton.Text = "..."
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.GeneralTabPage
        Me.TabControl.Size = New System.Drawing.Size(922, 490)
        Me.TabControl.TabIndex = 111
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTabPage})
        '
        'GeneralTabPage
        '
        Me.GeneralTabPage.Controls.Add(Me.FooterLabel)
        Me.GeneralTabPage.Controls.Add(Me.IncludeCheck)
        Me.GeneralTabPage.Controls.Add(Me.DateLabel)
        Me.GeneralTabPage.Controls.Add(Me.CommentMemo)
        Me.GeneralTabPage.Controls.Add(Me.ValidatedCheck)
        Me.GeneralTabPage.Controls.Add(Me.DetailsGroup)
        Me.GeneralTabPage.Controls.Add(Me.NoteLabel)
        Me.GeneralTabPage.Controls.Add(Me.NoteMemo)
        Me.GeneralTabPage.Controls.Add(Me.OptionsGroup)
        Me.GeneralTabPage.Controls.Add(Me.IdEdit)
        Me.GeneralTabPage.Controls.Add(Me.MainGroup)
        Me.GeneralTabPage.Controls.Add(Me.CodeEdit)
        Me.GeneralTabPage.Controls.Add(Me.SeparatorLabel)
        Me.GeneralTabPage.Controls.Add(Me.CountSpin)
        Me.GeneralTabPage.Controls.Add(Me.CountLabel)
        Me.GeneralTabPage.Controls.Add(Me.CodeLabel)
        Me.GeneralTabPage.Controls.Add(Me.SecondaryCodeEdit)
        Me.GeneralTabPage.Controls.Add(Me.TitleLabel)
        Me.GeneralTabPage.Controls.Add(Me.LimitCheck)
        Me.GeneralTabPage.Name = "GeneralTabPage"
        Me.GeneralTabPage.Size = New System.Drawing.Size(920, 465)
        Me.GeneralTabPage.Text = "Dettagli Cliente"
        '
        'IncludeCheck
        '
        Me.IncludeCheck.Location = New System.Drawing.Point(564, 40)
        Me.IncludeCheck.MenuManager = Me.BarManager
        Me.IncludeCheck.Name = "IncludeCheck"
        Me.IncludeCheck.Properties.Caption = "Includi"
        Me.IncludeCheck.Size = New System.Drawing.Size(117, 20)
        Me.IncludeCheck.TabIndex = 541
        Me.IncludeCheck.ToolTip = "Seleziona per includere"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DateLabel.Location = New System.Drawing.Point(204, 351)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(115, 13)
        ToolTipTitleItem10.Text = "<b>Obbligatorio</b>"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Note tecniche sul Cliente"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.DateLabel.SuperTip = SuperToolTip7
        Me.DateLabel.TabIndex = 529
        Me.DateLabel.Text = "Note Tecniche"
        '
        'CommentMemo
        '
        Me.CommentMemo.Location = New System.Drawing.Point(204, 368)
        Me.CommentMemo.Name = "CommentMemo"
        Me.CommentMemo.Size = New System.Drawing.Size(202, 86)
        Me.CommentMemo.TabIndex = 530
        '
        'ValidatedCheck
        '
        Me.ValidatedCheck.Location = New System.Drawing.Point(364, 15)
        Me.ValidatedCheck.MenuManager = Me.BarManager
        Me.ValidatedCheck.Name = "ValidatedCheck"
        Me.ValidatedCheck.Properties.Caption = "Includi Cognome Cliente"
        Me.ValidatedCheck.Size = New System.Drawing.Size(223, 20)
        ToolTipTitleItem11.Text = "<b>Obbligatorio</b>"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Imposta come Separatore Decimale6 il Punto ( . )" & vbCrLf & "(   .,   | )"
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ValidatedCheck.SuperTip = SuperToolTip8
        Me.ValidatedCheck.TabIndex = 528
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.ActiveCheck)
        Me.DetailsGroup.Controls.Add(Me.ArchivedCheck)
        Me.DetailsGroup.Controls.Add(Me.StartLabel)
        Me.DetailsGroup.Controls.Add(Me.FlagCheck)
        Me.DetailsGroup.Controls.Add(Me.EndLabel)
        Me.DetailsGroup.Controls.Add(Me.NameEdit)
        Me.DetailsGroup.Controls.Add(Me.DescriptionEdit)
        Me.DetailsGroup.Controls.Add(Me.PriceEdit)
        Me.DetailsGroup.Controls.Add(Me.TypeCombo)
        Me.DetailsGroup.Controls.Add(Me.StateCombo)
        Me.DetailsGroup.Controls.Add(Me.KindCombo)
        Me.DetailsGroup.Controls.Add(Me.CheckButton)
        Me.DetailsGroup.Controls.Add(Me.FindButton)
        Me.DetailsGroup.Controls.Add(Me.DeleteButton)
        Me.DetailsGroup.Controls.Add(Me.StartDateEdit)
        Me.DetailsGroup.Controls.Add(Me.FolderEdit)
        Me.DetailsGroup.Controls.Add(Me.AmountEdit)
        Me.DetailsGroup.Controls.Add(Me.RequiredLabelOne)
        Me.DetailsGroup.Controls.Add(Me.RequiredLabelTwo)
        Me.DetailsGroup.Controls.Add(Me.RequiredHintLabel)
        Me.DetailsGroup.Controls.Add(Me.SortEdit)
        Me.DetailsGroup.Controls.Add(Me.LimitLabel)
        Me.DetailsGroup.Controls.Add(Me.SortLabel)
        Me.DetailsGroup.Controls.Add(Me.KeyEdit)
        Me.DetailsGroup.Controls.Add(Me.LimitEdit)
        Me.DetailsGroup.Controls.Add(Me.KeyLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(17, 207)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(892, 138)
        Me.DetailsGroup.TabIndex = 527
        Me.DetailsGroup.Text = "Cartelle e Stampanti"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(697, 104)
        Me.ActiveCheck.MenuManager = Me.BarManager
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.ActiveCheck.Properties.Caption = String.Empty
        Me.ActiveCheck.Size = New System.Drawing.Size(24, 20)
        Me.ActiveCheck.TabIndex = 363
        '
        'ArchivedCheck
        '
        Me.ArchivedCheck.Location = New System.Drawing.Point(697, 78)
        Me.ArchivedCheck.MenuManager = Me.BarManager
        Me.ArchivedCheck.Name = "ArchivedCheck"
        Me.ArchivedCheck.Properties.Caption = String.Empty
        Me.ArchivedCheck.Size = New System.Drawing.Size(24, 20)
        Me.ArchivedCheck.TabIndex = 362
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StartLabel.Appearance.Options.UseForeColor = True
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartLabel.Location = New System.Drawing.Point(645, 28)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(75, 13)
        Me.StartLabel.TabIndex = 361
        Me.StartLabel.Text = "Attiva"
        '
        'FlagCheck
        '
        Me.FlagCheck.Location = New System.Drawing.Point(697, 52)
        Me.FlagCheck.MenuManager = Me.BarManager
        Me.FlagCheck.Name = "FlagCheck"
        Me.FlagCheck.Properties.Caption = String.Empty
        Me.FlagCheck.Size = New System.Drawing.Size(24, 20)
        Me.FlagCheck.TabIndex = 360
        '
        'EndLabel
        '
        Me.EndLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EndLabel.Appearance.Options.UseForeColor = True
        Me.EndLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EndLabel.Location = New System.Drawing.Point(726, 28)
        Me.EndLabel.Name = "EndLabel"
        Me.EndLabel.Size = New System.Drawing.Size(76, 13)
        Me.EndLabel.TabIndex = 359
        Me.EndLabel.Text = "Nome File"
        Me.EndLabel.ToolTip = "Nome del file"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(725, 102)
        Me.NameEdit.MenuManager = Me.BarManager
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(162, 20)
        Me.NameEdit.TabIndex = 358
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(725, 76)
        Me.DescriptionEdit.MenuManager = Me.BarManager
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.DescriptionEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DescriptionEdit.Size = New System.Drawing.Size(162, 20)
        Me.DescriptionEdit.TabIndex = 357
        '
        'PriceEdit
        '
        Me.PriceEdit.Location = New System.Drawing.Point(725, 50)
        Me.PriceEdit.MenuManager = Me.BarManager
        Me.PriceEdit.Name = "PriceEdit"
        Me.PriceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PriceEdit.Size = New System.Drawing.Size(162, 20)
        Me.PriceEdit.TabIndex = 356
        '
        'TypeCombo
        '
        Me.TypeCombo.Location = New System.Drawing.Point(224, 105)
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeCombo.Properties.DropDownRows = 12
        Me.TypeCombo.Properties.Items.AddRange(New Object() {"Codice", "Voce 2", "Voce 3", "Voce 4", "Voce 5", "Voce 6", "Voce 7", "Voce 8", "Voce 9", "Voce 10"})
        Me.TypeCombo.Size = New System.Drawing.Size(211, 20)
        Me.TypeCombo.TabIndex = 333
        '
        'StateCombo
        '
        Me.StateCombo.Location = New System.Drawing.Point(224, 79)
        Me.StateCombo.Name = "StateCombo"
        Me.StateCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StateCombo.Properties.DropDownRows = 12
        Me.StateCombo.Properties.Items.AddRange(New Object() {"Codice", "Voce 2", "Voce 3", "Voce 4", "Voce 5", "Voce 6", "Voce 7", "Voce 8", "Voce 9", "Voce 10"})
        Me.StateCombo.Size = New System.Drawing.Size(211, 20)
        Me.StateCombo.TabIndex = 332
        '
        'KindCombo
        '
        Me.KindCombo.Location = New System.Drawing.Point(224, 53)
        Me.KindCombo.Name = "KindCombo"
        Me.KindCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KindCombo.Properties.DropDownRows = 12
        Me.KindCombo.Properties.Items.AddRange(New Object() {"Codice", "Voce 2", "Voce 3", "Voce 4", "Voce 5", "Voce 6", "Voce 7", "Voce 8", "Voce 9", "Voce 10"})
        Me.KindCombo.Size = New System.Drawing.Size(211, 20)
        Me.KindCombo.TabIndex = 331
        '
        'CheckButton
        '
        Me.CheckButton.Location = New System.Drawing.Point(665, 105)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(23, 19)
        Me.CheckButton.TabIndex = 330
        Me.CheckButton.Text = "..."
        '
        'FindButton
        '
        Me.FindButton.Location = New System.Drawing.Point(665, 80)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(23, 19)
        Me.FindButton.TabIndex = 329
        Me.FindButton.Text = "..."
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(665, 53)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(23, 19)
        Me.DeleteButton.TabIndex = 328
        Me.DeleteButton.Text = "..."
        '
        'StartDateEdit
        '
        Me.StartDateEdit.Location = New System.Drawing.Point(442, 105)
        Me.StartDateEdit.MenuManager = Me.BarManager
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Size = New System.Drawing.Size(222, 20)
        Me.StartDateEdit.TabIndex = 327
        '
        'FolderEdit
        '
        Me.FolderEdit.Location = New System.Drawing.Point(441, 79)
        Me.FolderEdit.MenuManager = Me.BarManager
        Me.FolderEdit.Name = "FolderEdit"
        Me.FolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FolderEdit.Size = New System.Drawing.Size(222, 20)
        Me.FolderEdit.TabIndex = 326
        '
        'AmountEdit
        '
        Me.AmountEdit.Location = New System.Drawing.Point(441, 53)
        Me.AmountEdit.MenuManager = Me.BarManager
        Me.AmountEdit.Name = "AmountEdit"
        Me.AmountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AmountEdit.Size = New System.Drawing.Size(222, 20)
        Me.AmountEdit.TabIndex = 325
        '
        'RequiredLabelOne
        '
        Me.RequiredLabelOne.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredLabelOne.Appearance.Options.UseForeColor = True
        Me.RequiredLabelOne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RequiredLabelOne.Location = New System.Drawing.Point(88, 24)
        Me.RequiredLabelOne.Name = "RequiredLabelOne"
        Me.RequiredLabelOne.Size = New System.Drawing.Size(112, 13)
        Me.RequiredLabelOne.TabIndex = 324
        Me.RequiredLabelOne.Text = "( Cartella o file)"
        '
        'RequiredLabelTwo
        '
        Me.RequiredLabelTwo.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredLabelTwo.Appearance.Options.UseForeColor = True
        Me.RequiredLabelTwo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RequiredLabelTwo.Location = New System.Drawing.Point(232, 24)
        Me.RequiredLabelTwo.Name = "RequiredLabelTwo"
        Me.RequiredLabelTwo.Size = New System.Drawing.Size(101, 13)
        Me.RequiredLabelTwo.TabIndex = 323
        Me.RequiredLabelTwo.Text = "Codice Articolo"
        '
        'RequiredHintLabel
        '
        Me.RequiredHintLabel.AutoSize = True
        Me.RequiredHintLabel.ForeColor = System.Drawing.Color.Red
        Me.RequiredHintLabel.Location = New System.Drawing.Point(438, 24)
        Me.RequiredHintLabel.Name = "RequiredHintLabel"
        Me.RequiredHintLabel.Size = New System.Drawing.Size(132, 13)
        Me.RequiredHintLabel.TabIndex = 322
        Me.RequiredHintLabel.Text = " Connection Failure !"
        '
        'SortEdit
        '
        Me.SortEdit.Location = New System.Drawing.Point(89, 53)
        Me.SortEdit.MenuManager = Me.BarManager
        Me.SortEdit.Name = "SortEdit"
        Me.SortEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SortEdit.Size = New System.Drawing.Size(129, 20)
        Me.SortEdit.TabIndex = 292
        '
        'LimitLabel
        '
        Me.LimitLabel.AutoSize = True
        Me.LimitLabel.Location = New System.Drawing.Point(9, 108)
        Me.LimitLabel.Name = "LimitLabel"
        Me.LimitLabel.Size = New System.Drawing.Size(74, 13)
        Me.LimitLabel.TabIndex = 298
        Me.LimitLabel.Text = "Password Key"
        '
        'SortLabel
        '
        Me.SortLabel.AutoSize = True
        Me.SortLabel.Location = New System.Drawing.Point(9, 56)
        Me.SortLabel.Name = "SortLabel"
        Me.SortLabel.Size = New System.Drawing.Size(74, 13)
        Me.SortLabel.TabIndex = 293
        Me.SortLabel.Text = "ftp Username"
        '
        'KeyEdit
        '
        Me.KeyEdit.Location = New System.Drawing.Point(89, 79)
        Me.KeyEdit.MenuManager = Me.BarManager
        Me.KeyEdit.Name = "KeyEdit"
        Me.KeyEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.KeyEdit.Size = New System.Drawing.Size(129, 20)
        Me.KeyEdit.TabIndex = 295
        '
        'LimitEdit
        '
        Me.LimitEdit.Location = New System.Drawing.Point(90, 105)
        Me.LimitEdit.MenuManager = Me.BarManager
        Me.LimitEdit.Name = "LimitEdit"
        Me.LimitEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LimitEdit.Size = New System.Drawing.Size(129, 20)
        Me.LimitEdit.TabIndex = 297
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.Location = New System.Drawing.Point(9, 82)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(74, 13)
        Me.KeyLabel.TabIndex = 296
        Me.KeyLabel.Text = "ftp Password"
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NoteLabel.Location = New System.Drawing.Point(17, 349)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(173, 13)
        ToolTipTitleItem12.Text = "<b>Obbligatorio</b>"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.NoteLabel.SuperTip = SuperToolTip9
        Me.NoteLabel.TabIndex = 525
        Me.NoteLabel.Text = "Intestazione Destinatario"
        '
        'NoteMemo
        '
        Me.NoteMemo.Location = New System.Drawing.Point(17, 368)
        Me.NoteMemo.Name = "NoteMemo"
        Me.NoteMemo.Size = New System.Drawing.Size(173, 86)
        Me.NoteMemo.TabIndex = 526
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.AddButton)
        Me.OptionsGroup.Controls.Add(Me.BrowseButton)
        Me.OptionsGroup.Controls.Add(Me.OptionOneCheck)
        Me.OptionsGroup.Controls.Add(Me.FilePathEdit)
        Me.OptionsGroup.Controls.Add(Me.FileLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(348, 65)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(402, 107)
        Me.OptionsGroup.TabIndex = 276
        Me.OptionsGroup.Text = "Password Criptata"
        '
        'AddButton
        '
        Me.AddButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.AddButton.Location = New System.Drawing.Point(365, 55)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(25, 20)
        Me.AddButton.TabIndex = 285
        Me.AddButton.Text = "Genera"
        Me.AddButton.ToolTip = "Genera"
        '
        'OptionOneCheck
        '
        Me.OptionOneCheck.Location = New System.Drawing.Point(16, 24)
        Me.OptionOneCheck.MenuManager = Me.BarManager
        Me.OptionOneCheck.Name = "OptionOneCheck"
        Me.OptionOneCheck.Properties.Caption = "Usa Password Criptata"
        Me.OptionOneCheck.Size = New System.Drawing.Size(173, 20)
        Me.OptionOneCheck.TabIndex = 272
        Me.OptionOneCheck.ToolTip = "Usa Password criptata per la connessione"
        '
        'CountSpin
        '
        Me.CountSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CountSpin.Location = New System.Drawing.Point(166, 181)
        Me.CountSpin.MenuManager = Me.BarManager
        Me.CountSpin.Name = "CountSpin"
        Me.CountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CountSpin.Properties.Mask.EditMask = "n0"
        Me.CountSpin.Properties.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.CountSpin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CountSpin.Size = New System.Drawing.Size(44, 20)
        Me.CountSpin.TabIndex = 291
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(26, 184)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(134, 13)
        Me.CountLabel.TabIndex = 290
        Me.CountLabel.Text = "Numero Cifre Decimali"
        '
        'LimitCheck
        '
        Me.LimitCheck.Location = New System.Drawing.Point(364, 40)
        Me.LimitCheck.MenuManager = Me.BarManager
        Me.LimitCheck.Name = "LimitCheck"
        Me.LimitCheck.Properties.Caption = "Prefisso Telefonico"
        Me.LimitCheck.Size = New System.Drawing.Size(138, 20)
        ToolTipTitleItem13.Text = "<b>Obbligatorio</b>"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Imposta come Separatore Decimale6 il Punto ( . )" & vbCrLf & "(   .,   | )"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "<b>Esempio</b>"
        SuperToolTip10.Items.Add(ToolTipTitleItem13)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        Me.LimitCheck.SuperTip = SuperToolTip10
        Me.LimitCheck.TabIndex = 273
        '
        'FooterLabel
        '
        Me.FooterLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.FooterLabel.Appearance.Options.UseFont = True
        Me.FooterLabel.Appearance.Options.UseForeColor = True
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FooterLabel.Location = New System.Drawing.Point(367, 178)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(371, 13)
        Me.FooterLabel.TabIndex = 542
        Me.FooterLabel.Text = "<b>Voce Ordine / Preventivo</b>  :"
        Me.FooterLabel.Visible = False
        '
        'RecordEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 540)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("adx.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "RecordEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda Cliente"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckRepositoryOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckRepositoryTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.GeneralTabPage.ResumeLayout(False)
        Me.GeneralTabPage.PerformLayout()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidatedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchivedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KindCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents NavigateFirstItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PreviousItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NextItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LastItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckRepositoryOne As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CheckRepositoryTwo As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StatusStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EnabledCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionOneCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LimitCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LimitLabel As System.Windows.Forms.Label
    Friend WithEvents LimitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents KeyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SortLabel As System.Windows.Forms.Label
    Friend WithEvents SortEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RequiredLabelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RequiredLabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RequiredHintLabel As System.Windows.Forms.Label
    Friend WithEvents TypeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StateCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents KindCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CheckButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FindButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ArchivedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlagCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidatedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CommentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents IncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
End Class
