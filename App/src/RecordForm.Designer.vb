<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordForm))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FirstButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviousButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PageCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.NextButton = New DevExpress.XtraBars.BarButtonItem()
        Me.LastButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RecalcButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenLookupButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.DetailsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenChildButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CheckEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PageInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.SumEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SumLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResultEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DiscountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RecordLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LookupTab = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupTab.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton, Me.FirstButton, Me.PreviousButton, Me.NextButton, Me.LastButton, Me.ExitButton, Me.InfoItem, Me.PageCountItem, Me.RecordCountItem, Me.RecalcButton, Me.DeleteButton, Me.HelpButton, Me.DetailsButton, Me.OpenLookupButton, Me.OpenChildButton})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 21
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ActiveCheckEdit, Me.CheckEditRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviousButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PageCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NextButton), New DevExpress.XtraBars.LinkPersistInfo(Me.LastButton), New DevExpress.XtraBars.LinkPersistInfo(Me.RecordCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RecalcButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenLookupButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteButton), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitButton)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'FirstButton
        '
        Me.FirstButton.Caption = CallerVerifier.GetString2(-1144025287)
        Me.FirstButton.Glyph = ImageResources.LoadBitmap089()
        Me.FirstButton.Id = 1
        Me.FirstButton.Name = CallerVerifier.GetString2(-1144025336)
        '
        'PreviousButton
        '
        Me.PreviousButton.Caption = CallerVerifier.GetString2(-1144025328)
        Me.PreviousButton.Glyph = ImageResources.LoadBitmap092()
        Me.PreviousButton.Id = 2
        Me.PreviousButton.Name = CallerVerifier.GetString2(-1144024845)
        '
        'PageCountItem
        '
        Me.PageCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.PageCountItem.Id = 10
        Me.PageCountItem.Name = CallerVerifier.GetString2(-1144024872)
        Me.PageCountItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'NextButton
        '
        Me.NextButton.Caption = CallerVerifier.GetString2(-1144024920)
        Me.NextButton.Glyph = ImageResources.LoadBitmap091()
        Me.NextButton.Id = 3
        Me.NextButton.Name = CallerVerifier.GetString2(-1144024909)
        '
        'LastButton
        '
        Me.LastButton.Caption = CallerVerifier.GetString2(-1144024956)
        Me.LastButton.Glyph = ImageResources.LoadBitmap090()
        Me.LastButton.Id = 4
        Me.LastButton.Name = CallerVerifier.GetString2(-1144024989)
        '
        'RecordCountItem
        '
        Me.RecordCountItem.Caption = CallerVerifier.GetString2(-1144024972)
        Me.RecordCountItem.Id = 11
        Me.RecordCountItem.Name = CallerVerifier.GetString2(-1144024993)
        Me.RecordCountItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'RecalcButton
        '
        Me.RecalcButton.Caption = CallerVerifier.GetString2(-1144025053)
        Me.RecalcButton.Glyph = ImageResources.GetBitmap303()
        Me.RecalcButton.Id = 12
        Me.RecalcButton.Name = CallerVerifier.GetString2(-1144025074)
        Me.RecalcButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RecalcButton.SuperTip = SuperToolTip1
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
        'OpenLookupButton
        '
        Me.OpenLookupButton.Caption = CallerVerifier.GetString2(-1144024636)
        Me.OpenLookupButton.Glyph = ImageResources.BitmapResource011()
        Me.OpenLookupButton.Id = 18
        Me.OpenLookupButton.Name = CallerVerifier.GetString2(-1144024000)
        Me.OpenLookupButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144024636)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024699)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1142506642)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.OpenLookupButton.SuperTip = SuperToolTip3
        '
        'DeleteButton
        '
        Me.DeleteButton.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteButton.Glyph = ImageResources.BitmapResource008()
        Me.DeleteButton.Id = 13
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144024490)
        Me.DeleteButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144024499)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteButton.SuperTip = SuperToolTip4
        '
        'HelpButton
        '
        Me.HelpButton.Caption = CallerVerifier.GetString2(-1144024516)
        Me.HelpButton.Glyph = ImageResources.GetBitmap093()
        Me.HelpButton.Id = 14
        Me.HelpButton.Name = CallerVerifier.GetString2(-1144024575)
        Me.HelpButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExitButton
        '
        Me.ExitButton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ExitButton.Caption = CallerVerifier.GetString2(-1144024114)
        Me.ExitButton.Glyph = ImageResources.GetBitmap0142()
        Me.ExitButton.Id = 5
        Me.ExitButton.Name = CallerVerifier.GetString2(-1144024109)
        Me.ExitButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsButton), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenChildButton, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'DetailsButton
        '
        Me.DetailsButton.Caption = CallerVerifier.GetString2(-1144328448)
        Me.DetailsButton.Glyph = ImageResources.BitmapResource084()
        Me.DetailsButton.Id = 16
        Me.DetailsButton.Name = CallerVerifier.GetString2(-1142506453)
        Me.DetailsButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenChildButton
        '
        Me.OpenChildButton.Caption = CallerVerifier.GetString2(-1142506448)
        Me.OpenChildButton.Glyph = ImageResources.BitmapResource117()
        Me.OpenChildButton.Id = 20
        Me.OpenChildButton.Name = CallerVerifier.GetString2(-1142506011)
        Me.OpenChildButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(852, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 332)
        Me.BottomDock.Size = New System.Drawing.Size(852, 35)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 308)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(852, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 308)
        '
        'InfoItem
        '
        Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItem.Glyph = ImageResources.GetBitmap49()
        Me.InfoItem.Id = 9
        Me.InfoItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.InfoItem.SuperTip = SuperToolTip5
        Me.InfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ActiveCheckEdit
        '
        Me.ActiveCheckEdit.AutoHeight = False
        Me.ActiveCheckEdit.Name = CallerVerifier.GetString2(-1144021229)
        '
        'CheckEditRepository
        '
        Me.CheckEditRepository.AutoHeight = False
        Me.CheckEditRepository.Name = CallerVerifier.GetString2(-1144233732)
        '
        'PageInfoItem
        '
        Me.PageInfoItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.PageInfoItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.PageInfoItem.Id = 10
        Me.PageInfoItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.PageInfoItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.PageInfoItem.Width = 50
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(132, 14)
        Me.TitleEdit.MenuManager = Me.BarManager
        Me.TitleEdit.Name = CallerVerifier.GetString2(-1144123753)
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Size = New System.Drawing.Size(349, 20)
        Me.TitleEdit.TabIndex = 1
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(8, 17)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.TitleLabel.Size = New System.Drawing.Size(119, 13)
        Me.TitleLabel.TabIndex = 11
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1142506035)
        '
        'SummaryEdit
        '
        Me.SummaryEdit.Location = New System.Drawing.Point(558, 103)
        Me.SummaryEdit.MenuManager = Me.BarManager
        Me.SummaryEdit.Name = CallerVerifier.GetString2(-1144101327)
        Me.SummaryEdit.Properties.ReadOnly = True
        Me.SummaryEdit.Size = New System.Drawing.Size(58, 20)
        Me.SummaryEdit.TabIndex = 22
        Me.SummaryEdit.TabStop = False
        Me.SummaryEdit.Visible = False
        '
        'SearchButton
        '
        Me.SearchButton.Image = ImageResources.GetBitmap410()
        Me.SearchButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SearchButton.Location = New System.Drawing.Point(456, 40)
        Me.SearchButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.SearchButton.Size = New System.Drawing.Size(25, 20)
        Me.SearchButton.TabIndex = 33
        Me.SearchButton.TabStop = False
        Me.SearchButton.Text = CallerVerifier.GetString2(-1144060566)
        '
        'SummaryLabel
        '
        Me.SummaryLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SummaryLabel.Location = New System.Drawing.Point(8, 43)
        Me.SummaryLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.SummaryLabel.Size = New System.Drawing.Size(103, 13)
        Me.SummaryLabel.TabIndex = 32
        Me.SummaryLabel.Text = CallerVerifier.GetString2(-1142415655)
        '
        'CloseButton
        '
        Me.CloseButton.Caption = CallerVerifier.GetString2(-1144223961)
        Me.CloseButton.Glyph = ImageResources.BitmapResource084()
        Me.CloseButton.Id = 16
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144223972)
        Me.CloseButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.TabControl.SelectedTabPage = Me.DetailsTab
        Me.TabControl.Size = New System.Drawing.Size(852, 308)
        Me.TabControl.TabIndex = 79
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.LookupTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.DetailsGroup)
        Me.DetailsTab.Controls.Add(Me.TitleEdit)
        Me.DetailsTab.Controls.Add(Me.TitleLabel)
        Me.DetailsTab.Controls.Add(Me.SummaryEdit)
        Me.DetailsTab.Controls.Add(Me.SummaryLabel)
        Me.DetailsTab.Controls.Add(Me.SearchButton)
        Me.DetailsTab.Controls.Add(Me.RecordLookup)
        Me.DetailsTab.Name = CallerVerifier.GetString2(-1144232168)
        Me.DetailsTab.Size = New System.Drawing.Size(846, 280)
        Me.DetailsTab.Text = CallerVerifier.GetString2(-1144231699)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.Panel)
        Me.DetailsGroup.Controls.Add(Me.SumEdit)
        Me.DetailsGroup.Controls.Add(Me.SumLabel)
        Me.DetailsGroup.Controls.Add(Me.ResultEdit)
        Me.DetailsGroup.Controls.Add(Me.TotalLabel)
        Me.DetailsGroup.Controls.Add(Me.QuantityEdit)
        Me.DetailsGroup.Controls.Add(Me.QuantityLabel)
        Me.DetailsGroup.Controls.Add(Me.PriceEdit)
        Me.DetailsGroup.Controls.Add(Me.PriceLabel)
        Me.DetailsGroup.Controls.Add(Me.DiscountEdit)
        Me.DetailsGroup.Controls.Add(Me.DiscountLabel)
        Me.DetailsGroup.Controls.Add(Me.TaxEdit)
        Me.DetailsGroup.Controls.Add(Me.TaxLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(132, 66)
        Me.DetailsGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.DetailsGroup.Size = New System.Drawing.Size(349, 166)
        Me.DetailsGroup.TabIndex = 36
        Me.DetailsGroup.Text = CallerVerifier.GetString2(-1142506054)
        '
        'Panel
        '
        Me.Panel.Appearance.BackColor = System.Drawing.Color.Black
        Me.Panel.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.Panel.Appearance.BorderColor = System.Drawing.Color.Black
        Me.Panel.Appearance.Options.UseBackColor = True
        Me.Panel.Appearance.Options.UseBorderColor = True
        Me.Panel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Panel.Location = New System.Drawing.Point(229, 126)
        Me.Panel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel.Name = CallerVerifier.GetString2(-1144241210)
        Me.Panel.Size = New System.Drawing.Size(100, 2)
        Me.Panel.TabIndex = 46
        '
        'SumEdit
        '
        Me.SumEdit.Location = New System.Drawing.Point(241, 134)
        Me.SumEdit.MenuManager = Me.BarManager
        Me.SumEdit.Name = CallerVerifier.GetString2(-1144010416)
        Me.SumEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SumEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.SumEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumEdit.Properties.ReadOnly = True
        Me.SumEdit.Size = New System.Drawing.Size(77, 20)
        Me.SumEdit.TabIndex = 45
        '
        'SumLabel
        '
        Me.SumLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SumLabel.Location = New System.Drawing.Point(149, 137)
        Me.SumLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.SumLabel.Size = New System.Drawing.Size(81, 13)
        Me.SumLabel.TabIndex = 44
        Me.SumLabel.Text = CallerVerifier.GetString2(-1142506103)
        '
        'ResultEdit
        '
        Me.ResultEdit.Location = New System.Drawing.Point(241, 100)
        Me.ResultEdit.MenuManager = Me.BarManager
        Me.ResultEdit.Name = CallerVerifier.GetString2(-1142415670)
        Me.ResultEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ResultEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ResultEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.ResultEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResultEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ResultEdit.Properties.ReadOnly = True
        Me.ResultEdit.Size = New System.Drawing.Size(77, 20)
        Me.ResultEdit.TabIndex = 43
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(166, 103)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.TotalLabel.Size = New System.Drawing.Size(64, 13)
        Me.TotalLabel.TabIndex = 42
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1142506132)
        '
        'QuantityEdit
        '
        Me.QuantityEdit.Location = New System.Drawing.Point(241, 74)
        Me.QuantityEdit.MenuManager = Me.BarManager
        Me.QuantityEdit.Name = CallerVerifier.GetString2(-1142159825)
        Me.QuantityEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.QuantityEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.QuantityEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.QuantityEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.QuantityEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QuantityEdit.Size = New System.Drawing.Size(77, 20)
        Me.QuantityEdit.TabIndex = 41
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.QuantityLabel.Location = New System.Drawing.Point(172, 77)
        Me.QuantityLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.QuantityLabel.Size = New System.Drawing.Size(58, 13)
        Me.QuantityLabel.TabIndex = 40
        Me.QuantityLabel.Text = CallerVerifier.GetString2(-1142415943)
        '
        'PriceEdit
        '
        Me.PriceEdit.Location = New System.Drawing.Point(241, 48)
        Me.PriceEdit.MenuManager = Me.BarManager
        Me.PriceEdit.Name = CallerVerifier.GetString2(-1142159804)
        Me.PriceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PriceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PriceEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.PriceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PriceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PriceEdit.Properties.ReadOnly = True
        Me.PriceEdit.Size = New System.Drawing.Size(77, 20)
        Me.PriceEdit.TabIndex = 39
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PriceLabel.Location = New System.Drawing.Point(241, 29)
        Me.PriceLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.PriceLabel.Size = New System.Drawing.Size(79, 13)
        Me.PriceLabel.TabIndex = 38
        Me.PriceLabel.Text = CallerVerifier.GetString2(-1142416018)
        '
        'DiscountEdit
        '
        Me.DiscountEdit.Location = New System.Drawing.Point(158, 48)
        Me.DiscountEdit.MenuManager = Me.BarManager
        Me.DiscountEdit.Name = CallerVerifier.GetString2(-1142159797)
        Me.DiscountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DiscountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DiscountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.DiscountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DiscountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DiscountEdit.Size = New System.Drawing.Size(77, 20)
        Me.DiscountEdit.TabIndex = 37
        '
        'DiscountLabel
        '
        Me.DiscountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DiscountLabel.Location = New System.Drawing.Point(182, 29)
        Me.DiscountLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.DiscountLabel.Size = New System.Drawing.Size(48, 13)
        Me.DiscountLabel.TabIndex = 36
        Me.DiscountLabel.Text = CallerVerifier.GetString2(-1142416047)
        '
        'TaxEdit
        '
        Me.TaxEdit.Location = New System.Drawing.Point(75, 48)
        Me.TaxEdit.MenuManager = Me.BarManager
        Me.TaxEdit.Name = CallerVerifier.GetString2(-1142159746)
        Me.TaxEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TaxEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TaxEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TaxEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TaxEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TaxEdit.Size = New System.Drawing.Size(77, 20)
        Me.TaxEdit.TabIndex = 35
        '
        'TaxLabel
        '
        Me.TaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TaxLabel.Location = New System.Drawing.Point(82, 29)
        Me.TaxLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.TaxLabel.Size = New System.Drawing.Size(70, 13)
        Me.TaxLabel.TabIndex = 34
        Me.TaxLabel.Text = CallerVerifier.GetString2(-1142416076)
        '
        'RecordLookup
        '
        Me.RecordLookup.Location = New System.Drawing.Point(132, 40)
        Me.RecordLookup.MenuManager = Me.BarManager
        Me.RecordLookup.Name = CallerVerifier.GetString2(-1142147308)
        Me.RecordLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RecordLookup.Properties.NullText = String.Empty
        Me.RecordLookup.Properties.View = Me.RecordView
        Me.RecordLookup.Size = New System.Drawing.Size(324, 20)
        Me.RecordLookup.TabIndex = 11
        '
        'RecordView
        '
        Me.RecordView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RecordView.Name = CallerVerifier.GetString2(-1144057057)
        Me.RecordView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RecordView.OptionsView.ShowGroupPanel = False
        '
        'LookupTab
        '
        Me.LookupTab.Controls.Add(Me.NotesMemo)
        Me.LookupTab.Name = CallerVerifier.GetString2(-1142506163)
        Me.LookupTab.Size = New System.Drawing.Size(846, 280)
        Me.LookupTab.Text = CallerVerifier.GetString2(-1144230783)
        '
        'NotesMemo
        '
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemo.MenuManager = Me.BarManager
        Me.NotesMemo.Name = CallerVerifier.GetString2(-1144237197)
        Me.NotesMemo.Size = New System.Drawing.Size(846, 280)
        Me.NotesMemo.TabIndex = 50
        '
        'RecordForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 367)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143949733)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143691916)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        Me.DetailsTab.PerformLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupTab.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviousButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NextButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LastButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ActiveCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PageCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecordCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PageInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecalcButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LookupTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OpenLookupButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RecordLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OpenChildButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SumEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SumLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel As DevExpress.XtraEditors.PanelControl
End Class
