<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        resources = New System.ComponentModel.ComponentResourceManager(GetType(RecordForm2))
        SuperToolTip1 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ListItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.LoadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SubmitItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.OpenLinkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UrlLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UrlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.JsonMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SearchUrlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CarrierVatLookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CarrierVatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CarrierVatEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TransportTypeLabel = New System.Windows.Forms.Label()
        Me.TransportTypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.VehicleLookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VehicleNumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.VehicleNumberEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VehicleIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VehicleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ExchangeMemoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExchangeMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ExchangeTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ExchangeSendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExchangeTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResultMemoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.RegisterItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.MainTabPage.SuspendLayout()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JsonMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarrierVatEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransportTypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VehicleNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VehicleIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsTabPage.SuspendLayout()
        CType(Me.ExchangeMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExchangeTabPage.SuspendLayout()
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.SecondaryBar, Me.MainMenuBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.LoadItem, Me.ExportItem, Me.CheckItem, Me.SubmitItem, Me.ListItem, Me.DeleteItem, Me.RegisterItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 8
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Toolbar"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.Text = "Toolbar"
        Me.SecondaryBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ListItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem, True)})
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Έξοδος"
        Me.ExportItem.Id = 1
        Me.ExportItem.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.ExportItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ListItem
        '
        Me.ListItem.Caption = "Εκκαθάριση"
        Me.ListItem.Id = 5
        Me.ListItem.ImageOptions.Image = ImageResources.GetBitmap48()
        Me.ListItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ListItem.Name = "ListItem"
        Me.ListItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Εξαγωγή PDF"
        Me.DeleteItem.Id = 6
        Me.DeleteItem.ImageOptions.Image = ImageResources.GetBitmap0162()
        Me.DeleteItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DeleteItem.ItemAppearance.Normal.Options.UseFont = True
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LoadItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SubmitItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RegisterItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'LoadItem
        '
        Me.LoadItem.Caption = "Πληροφορίες"
        Me.LoadItem.Id = 0
        Me.LoadItem.ImageOptions.Image = ImageResources.GetInfoBitmap()
        Me.LoadItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoadItem.ItemAppearance.Normal.Options.UseFont = True
        Me.LoadItem.Name = "LoadItem"
        Me.LoadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckItem
        '
        Me.CheckItem.Caption = "Αποθήκευση"
        Me.CheckItem.Id = 2
        Me.CheckItem.ImageOptions.Image = ImageResources.GetBitmap543()
        Me.CheckItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CheckItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CheckItem.Name = "CheckItem"
        Me.CheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SubmitItem
        '
        Me.SubmitItem.Caption = "Ακύρωση"
        Me.SubmitItem.Id = 4
        Me.SubmitItem.ImageOptions.Image = ImageResources.GetBitmap223()
        Me.SubmitItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SubmitItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SubmitItem.Name = "SubmitItem"
        Me.SubmitItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.SubmitItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(922, 71)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 369)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(922, 52)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 71)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(0, 298)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(922, 71)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 298)
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 71)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.MainTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(922, 298)
        Me.MainTabControl.TabIndex = 4
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTabPage, Me.DetailsTabPage, Me.ExchangeTabPage})
        '
        'MainTabPage
        '
        Me.MainTabPage.Controls.Add(Me.OpenLinkButton)
        Me.MainTabPage.Controls.Add(Me.UrlLabel)
        Me.MainTabPage.Controls.Add(Me.UrlEdit)
        Me.MainTabPage.Controls.Add(Me.JsonMemo)
        Me.MainTabPage.Controls.Add(Me.SearchUrlButton)
        Me.MainTabPage.Controls.Add(Me.NoteLabel)
        Me.MainTabPage.Controls.Add(Me.CarrierVatLookupButton)
        Me.MainTabPage.Controls.Add(Me.CarrierVatLabel)
        Me.MainTabPage.Controls.Add(Me.CarrierVatEdit)
        Me.MainTabPage.Controls.Add(Me.TransportTypeLabel)
        Me.MainTabPage.Controls.Add(Me.TransportTypeLookup)
        Me.MainTabPage.Controls.Add(Me.VehicleLookupButton)
        Me.MainTabPage.Controls.Add(Me.VehicleNumberLabel)
        Me.MainTabPage.Controls.Add(Me.VehicleNumberEdit)
        Me.MainTabPage.Controls.Add(Me.NoteEdit)
        Me.MainTabPage.Controls.Add(Me.VehicleIdEdit)
        Me.MainTabPage.Controls.Add(Me.VehicleLabel)
        Me.MainTabPage.ImageOptions.Image = ImageResources.GetTabBitmap()
        Me.MainTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainTabPage.Name = "MainTabPage"
        Me.MainTabPage.Size = New System.Drawing.Size(920, 268)
        Me.MainTabPage.Text = "Βασικά Στοιχεία"
        '
        'OpenLinkButton
        '
        Me.OpenLinkButton.ImageOptions.Image = ImageResources.GetBitmap033()
        Me.OpenLinkButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenLinkButton.Location = New System.Drawing.Point(491, 35)
        Me.OpenLinkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OpenLinkButton.Name = "OpenLinkButton"
        Me.OpenLinkButton.Size = New System.Drawing.Size(28, 25)
        Me.OpenLinkButton.TabIndex = 648
        Me.OpenLinkButton.TabStop = False
        Me.OpenLinkButton.Text = "SimpleButton1"
        Me.OpenLinkButton.ToolTip = "Άνοιγμα Φακέλου"
        '
        'UrlLabel
        '
        Me.UrlLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UrlLabel.Location = New System.Drawing.Point(7, 36)
        Me.UrlLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UrlLabel.Name = "UrlLabel"
        Me.UrlLabel.Size = New System.Drawing.Size(69, 16)
        Me.UrlLabel.TabIndex = 645
        Me.UrlLabel.Text = "Φάκελος :"
        '
        'UrlEdit
        '
        Me.UrlEdit.Location = New System.Drawing.Point(101, 35)
        Me.UrlEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UrlEdit.Name = "UrlEdit"
        Me.UrlEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UrlEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UrlEdit.Properties.Appearance.Options.UseForeColor = True
        Me.UrlEdit.Properties.ReadOnly = True
        Me.UrlEdit.Size = New System.Drawing.Size(383, 22)
        Me.UrlEdit.TabIndex = 646
        '
        'JsonMemo
        '
        Me.JsonMemo.Location = New System.Drawing.Point(639, 112)
        Me.JsonMemo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.JsonMemo.MenuManager = Me.MainBarManager
        Me.JsonMemo.Name = "JsonMemo"
        Me.JsonMemo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.JsonMemo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JsonMemo.Properties.Appearance.Options.UseBackColor = True
        Me.JsonMemo.Size = New System.Drawing.Size(73, 22)
        Me.JsonMemo.TabIndex = 656
        Me.JsonMemo.Visible = False
        '
        'SearchUrlButton
        '
        Me.SearchUrlButton.ImageOptions.Image = ImageResources.LoadBitmap073()
        Me.SearchUrlButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SearchUrlButton.Location = New System.Drawing.Point(525, 35)
        Me.SearchUrlButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchUrlButton.Name = "SearchUrlButton"
        Me.SearchUrlButton.Size = New System.Drawing.Size(34, 25)
        Me.SearchUrlButton.TabIndex = 647
        Me.SearchUrlButton.TabStop = False
        Me.SearchUrlButton.Text = "SimpleButton1"
        Me.SearchUrlButton.ToolTip = "Διαγραφή Xml αυτού του Παραστατικού"
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoteLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.NoteLabel.Appearance.Options.UseFont = True
        Me.NoteLabel.Appearance.Options.UseForeColor = True
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NoteLabel.Location = New System.Drawing.Point(8, 158)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(234, 17)
        ToolTipTitleItem1.Text = "Επεξήγηση"
        ToolTipItem1.Text = "Συνδυαστικοί Κωδικοί Απάντησης"
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.NoteLabel.SuperTip = SuperToolTip2
        Me.NoteLabel.TabIndex = 648
        Me.NoteLabel.Text = "Μήνυμα Μετατροπής XML  :"
        '
        'CarrierVatLookupButton
        '
        Me.CarrierVatLookupButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.CarrierVatLookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CarrierVatLookupButton.Location = New System.Drawing.Point(427, 125)
        Me.CarrierVatLookupButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CarrierVatLookupButton.Name = "CarrierVatLookupButton"
        Me.CarrierVatLookupButton.Size = New System.Drawing.Size(29, 25)
        Me.CarrierVatLookupButton.TabIndex = 646
        Me.CarrierVatLookupButton.TabStop = False
        Me.CarrierVatLookupButton.Text = "CarrierVatLookupButton"
        '
        'CarrierVatLabel
        '
        Me.CarrierVatLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CarrierVatLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CarrierVatLabel.Appearance.Options.UseFont = True
        Me.CarrierVatLabel.Appearance.Options.UseForeColor = True
        Me.CarrierVatLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CarrierVatLabel.Location = New System.Drawing.Point(8, 128)
        Me.CarrierVatLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CarrierVatLabel.Name = "CarrierVatLabel"
        Me.CarrierVatLabel.Size = New System.Drawing.Size(198, 17)
        Me.CarrierVatLabel.TabIndex = 645
        Me.CarrierVatLabel.Text = "Κατάσταση που πρέπει να λάβει:"
        '
        'CarrierVatEdit
        '
        Me.CarrierVatEdit.Location = New System.Drawing.Point(247, 125)
        Me.CarrierVatEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CarrierVatEdit.MenuManager = Me.MainBarManager
        Me.CarrierVatEdit.Name = "CarrierVatEdit"
        Me.CarrierVatEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CarrierVatEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CarrierVatEdit.Properties.MaxLength = 50
        Me.CarrierVatEdit.Size = New System.Drawing.Size(178, 22)
        Me.CarrierVatEdit.TabIndex = 644
        '
        'TransportTypeLabel
        '
        Me.TransportTypeLabel.AutoSize = True
        Me.TransportTypeLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TransportTypeLabel.ForeColor = System.Drawing.Color.Black
        Me.TransportTypeLabel.Location = New System.Drawing.Point(4, 99)
        Me.TransportTypeLabel.Name = "TransportTypeLabel"
        Me.TransportTypeLabel.Size = New System.Drawing.Size(194, 17)
        Me.TransportTypeLabel.TabIndex = 643
        Me.TransportTypeLabel.Text = "Tρόπος Μεταφοράς Εμπορευμάτων :"
        '
        'TransportTypeLookup
        '
        Me.TransportTypeLookup.Location = New System.Drawing.Point(247, 95)
        Me.TransportTypeLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TransportTypeLookup.MenuManager = Me.MainBarManager
        Me.TransportTypeLookup.Name = "TransportTypeLookup"
        Me.TransportTypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TransportTypeLookup.Properties.DropDownRows = 10
        Me.TransportTypeLookup.Properties.NullText = ""
        Me.TransportTypeLookup.Size = New System.Drawing.Size(255, 22)
        Me.TransportTypeLookup.TabIndex = 642
        '
        'VehicleLookupButton
        '
        Me.VehicleLookupButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.VehicleLookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.VehicleLookupButton.Location = New System.Drawing.Point(427, 64)
        Me.VehicleLookupButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VehicleLookupButton.Name = "VehicleLookupButton"
        Me.VehicleLookupButton.Size = New System.Drawing.Size(29, 25)
        Me.VehicleLookupButton.TabIndex = 555
        Me.VehicleLookupButton.TabStop = False
        Me.VehicleLookupButton.Text = "VehicleLookupButton"
        '
        'VehicleNumberLabel
        '
        Me.VehicleNumberLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VehicleNumberLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.VehicleNumberLabel.Appearance.Options.UseFont = True
        Me.VehicleNumberLabel.Appearance.Options.UseForeColor = True
        Me.VehicleNumberLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.VehicleNumberLabel.Location = New System.Drawing.Point(7, 69)
        Me.VehicleNumberLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VehicleNumberLabel.Name = "VehicleNumberLabel"
        Me.VehicleNumberLabel.Size = New System.Drawing.Size(124, 17)
        Me.VehicleNumberLabel.TabIndex = 554
        Me.VehicleNumberLabel.Text = "Αριθμός Εγγραφής :"
        '
        'VehicleNumberEdit
        '
        Me.VehicleNumberEdit.Location = New System.Drawing.Point(247, 64)
        Me.VehicleNumberEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VehicleNumberEdit.MenuManager = Me.MainBarManager
        Me.VehicleNumberEdit.Name = "VehicleNumberEdit"
        Me.VehicleNumberEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.VehicleNumberEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VehicleNumberEdit.Properties.MaxLength = 50
        Me.VehicleNumberEdit.Size = New System.Drawing.Size(178, 22)
        Me.VehicleNumberEdit.TabIndex = 553
        '
        'NoteEdit
        '
        Me.NoteEdit.Location = New System.Drawing.Point(247, 158)
        Me.NoteEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NoteEdit.MenuManager = Me.MainBarManager
        Me.NoteEdit.Name = "NoteEdit"
        Me.NoteEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NoteEdit.Properties.MaxLength = 50
        Me.NoteEdit.Size = New System.Drawing.Size(178, 22)
        Me.NoteEdit.TabIndex = 647
        '
        'VehicleIdEdit
        '
        Me.VehicleIdEdit.Location = New System.Drawing.Point(101, 4)
        Me.VehicleIdEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VehicleIdEdit.Name = "VehicleIdEdit"
        Me.VehicleIdEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VehicleIdEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.VehicleIdEdit.Properties.Appearance.Options.UseFont = True
        Me.VehicleIdEdit.Properties.Appearance.Options.UseForeColor = True
        Me.VehicleIdEdit.Properties.ReadOnly = True
        Me.VehicleIdEdit.Size = New System.Drawing.Size(178, 24)
        Me.VehicleIdEdit.TabIndex = 633
        '
        'VehicleLabel
        '
        Me.VehicleLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.VehicleLabel.Appearance.Options.UseForeColor = True
        Me.VehicleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.VehicleLabel.Location = New System.Drawing.Point(7, 4)
        Me.VehicleLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VehicleLabel.Name = "VehicleLabel"
        Me.VehicleLabel.Size = New System.Drawing.Size(29, 16)
        Me.VehicleLabel.TabIndex = 634
        Me.VehicleLabel.Text = "MARK:"
        '
        'DetailsTabPage
        '
        Me.DetailsTabPage.Controls.Add(Me.ExchangeMemoButton)
        Me.DetailsTabPage.Controls.Add(Me.ExchangeMemo)
        Me.DetailsTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsTabPage.Name = "DetailsTabPage"
        Me.DetailsTabPage.Size = New System.Drawing.Size(840, 268)
        Me.DetailsTabPage.Text = "Δοκιμαστικές"
        '
        'ExchangeMemoButton
        '
        Me.ExchangeMemoButton.ImageOptions.Image = ImageResources.GetMemoBitmap()
        Me.ExchangeMemoButton.Location = New System.Drawing.Point(3, 9)
        Me.ExchangeMemoButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExchangeMemoButton.Name = "ExchangeMemoButton"
        Me.ExchangeMemoButton.Size = New System.Drawing.Size(28, 23)
        Me.ExchangeMemoButton.TabIndex = 572
        Me.ExchangeMemoButton.ToolTipTitle = "Επιλογή Sub Booking"
        '
        'ExchangeMemo
        '
        Me.ExchangeMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExchangeMemo.Location = New System.Drawing.Point(3, 39)
        Me.ExchangeMemo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExchangeMemo.Name = "ExchangeMemo"
        Me.ExchangeMemo.Size = New System.Drawing.Size(888, 433)
        Me.ExchangeMemo.TabIndex = 566
        '
        'ExchangeTabPage
        '
        Me.ExchangeTabPage.Controls.Add(Me.ExchangeSendButton)
        Me.ExchangeTabPage.Controls.Add(Me.ExchangeTitleLabel)
        Me.ExchangeTabPage.Controls.Add(Me.ResultMemoButton)
        Me.ExchangeTabPage.Controls.Add(Me.ResultMemo)
        Me.ExchangeTabPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExchangeTabPage.Name = "ExchangeTabPage"
        Me.ExchangeTabPage.Size = New System.Drawing.Size(840, 268)
        Me.ExchangeTabPage.Text = "Όλα τα Μηνύματα"
        '
        'ExchangeSendButton
        '
        Me.ExchangeSendButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExchangeSendButton.Appearance.Options.UseFont = True
        Me.ExchangeSendButton.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.ExchangeSendButton.Location = New System.Drawing.Point(208, 4)
        Me.ExchangeSendButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExchangeSendButton.Name = "ExchangeSendButton"
        Me.ExchangeSendButton.Size = New System.Drawing.Size(254, 33)
        Me.ExchangeSendButton.TabIndex = 577
        Me.ExchangeSendButton.Text = "Εκκαθάριση Μηνυμάτων"
        Me.ExchangeSendButton.ToolTip = "Εκαθάριση όλων των Μηνυμάτων AADE"
        '
        'ExchangeTitleLabel
        '
        Me.ExchangeTitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ExchangeTitleLabel.Location = New System.Drawing.Point(7, 7)
        Me.ExchangeTitleLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExchangeTitleLabel.Name = "ExchangeTitleLabel"
        Me.ExchangeTitleLabel.Size = New System.Drawing.Size(56, 16)
        Me.ExchangeTitleLabel.TabIndex = 576
        Me.ExchangeTitleLabel.Text = "Όλα τα Μηνύματα"
        '
        'ResultMemoButton
        '
        Me.ResultMemoButton.ImageOptions.Image = ImageResources.GetMemoBitmap()
        Me.ResultMemoButton.Location = New System.Drawing.Point(85, 4)
        Me.ResultMemoButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultMemoButton.Name = "ResultMemoButton"
        Me.ResultMemoButton.Size = New System.Drawing.Size(28, 23)
        Me.ResultMemoButton.TabIndex = 575
        Me.ResultMemoButton.ToolTipTitle = "Επιλογή Sub Booking"
        '
        'ResultMemo
        '
        Me.ResultMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultMemo.Location = New System.Drawing.Point(3, 44)
        Me.ResultMemo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultMemo.Name = "ResultMemo"
        Me.ResultMemo.Size = New System.Drawing.Size(853, 475)
        Me.ResultMemo.TabIndex = 566
        '
        'RegisterItem
        '
        Me.RegisterItem.Caption = "Insert Account"
        Me.RegisterItem.Id = 7
        Me.RegisterItem.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.RegisterItem.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem11.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.RegisterItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RegisterItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RegisterItem.Name = "RegisterItem"
        Me.RegisterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem2.Text = "Επεξήγηση"
        ToolTipItem2.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.RegisterItem.SuperTip = SuperToolTip1
        '
        'RecordForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 421)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "RecordForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Αποστολή ΔΕικτών"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.MainTabPage.ResumeLayout(False)
        Me.MainTabPage.PerformLayout()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JsonMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarrierVatEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransportTypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VehicleNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VehicleIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsTabPage.ResumeLayout(False)
        CType(Me.ExchangeMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExchangeTabPage.ResumeLayout(False)
        Me.ExchangeTabPage.PerformLayout()
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents VehicleLookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VehicleNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VehicleNumberEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LoadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExchangeTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExchangeMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ExchangeMemoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ExchangeSendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExchangeTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultMemoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TransportTypeLabel As System.Windows.Forms.Label
    Friend WithEvents TransportTypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CarrierVatLookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CarrierVatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CarrierVatEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JsonMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents VehicleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VehicleIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenLinkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UrlLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UrlEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchUrlButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubmitItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ListItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RegisterItem As DevExpress.XtraBars.BarButtonItem
End Class
