<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreferencesForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PreferencesForm))
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ComboGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ComboEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ExtraBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ComboEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ComboLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ColumnsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ColumnsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OpenDetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookupLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookupLabel4 = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookupLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookupLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.AppearanceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SpinCheckLabel = New System.Windows.Forms.Label()
        Me.SpinCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SpinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.ColorPicker6 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorLabel6 = New System.Windows.Forms.Label()
        Me.ColorPicker5 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorLabel5 = New System.Windows.Forms.Label()
        Me.ColorPicker4 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorLabel4 = New System.Windows.Forms.Label()
        Me.ColorPicker3 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorLabel3 = New System.Windows.Forms.Label()
        Me.ColorPicker2 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorLabel2 = New System.Windows.Forms.Label()
        Me.ColorPicker1 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorLabel1 = New System.Windows.Forms.Label()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EntriesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EntriesGrid = New DevExpress.XtraGrid.GridControl()
        Me.EntriesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck5 = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.SettingsTab.SuspendLayout()
        CType(Me.ComboGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ComboGroup.SuspendLayout()
        CType(Me.ComboEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.ColumnsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupGroup.SuspendLayout()
        CType(Me.LookupEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppearanceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppearanceGroup.SuspendLayout()
        CType(Me.SpinCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryTab.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntriesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntriesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CheckGroup.SuspendLayout()
        CType(Me.OptionCheck1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 41)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.SettingsTab
        Me.MainTabControl.Size = New System.Drawing.Size(692, 483)
        Me.MainTabControl.TabIndex = 256
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.SettingsTab, Me.HistoryTab})
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.ComboGroup)
        Me.SettingsTab.Controls.Add(Me.GridGroup)
        Me.SettingsTab.Controls.Add(Me.OpenDetailsButton)
        Me.SettingsTab.Controls.Add(Me.LookupGroup)
        Me.SettingsTab.Controls.Add(Me.AppearanceGroup)
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.Size = New System.Drawing.Size(690, 458)
        Me.SettingsTab.Text = "Impostazioni stampante"
        '
        'ComboGroup
        '
        Me.ComboGroup.Controls.Add(Me.ComboEdit1)
        Me.ComboGroup.Controls.Add(Me.ComboEdit2)
        Me.ComboGroup.Controls.Add(Me.ComboLabel1)
        Me.ComboGroup.Controls.Add(Me.ComboLabel2)
        Me.ComboGroup.Location = New System.Drawing.Point(322, 300)
        Me.ComboGroup.Name = "ComboGroup"
        Me.ComboGroup.Size = New System.Drawing.Size(360, 80)
        Me.ComboGroup.TabIndex = 608
        Me.ComboGroup.Text = "Alla ricezione dell'ordine"
        '
        'ComboEdit1
        '
        Me.ComboEdit1.Location = New System.Drawing.Point(154, 26)
        Me.ComboEdit1.MenuManager = Me.BarManager
        Me.ComboEdit1.Name = "ComboEdit1"
        Me.ComboEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboEdit1.Properties.DropDownRows = 10
        Me.ComboEdit1.Properties.NullText = String.Empty
        Me.ComboEdit1.Size = New System.Drawing.Size(197, 20)
        Me.ComboEdit1.TabIndex = 605
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ExtraBar, Me.MainMenuBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButtonItem, Me.CloseButtonItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 7
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'ExtraBar
        '
        Me.ExtraBar.BarName = "Personalizzazioni"
        Me.ExtraBar.DockCol = 0
        Me.ExtraBar.DockRow = 1
        Me.ExtraBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ExtraBar.OptionsBar.AllowQuickCustomization = False
        Me.ExtraBar.OptionsBar.DrawDragBorder = False
        Me.ExtraBar.Text = "Personalizzazioni"
        Me.ExtraBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Risultati"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Risultati"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Riquadro di stato"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButtonItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Riquadro di stato"
        '
        'SaveButtonItem
        '
        Me.SaveButtonItem.Caption = "Immediato"
        Me.SaveButtonItem.Id = 0
        Me.SaveButtonItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveButtonItem.Name = "SaveButtonItem"
        Me.SaveButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Caption = "Ok"
        Me.CloseButtonItem.Id = 5
        Me.CloseButtonItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseButtonItem.Name = "CloseButtonItem"
        Me.CloseButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(692, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 524)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(692, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 483)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(692, 41)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 483)
        '
        'ComboEdit2
        '
        Me.ComboEdit2.Location = New System.Drawing.Point(154, 52)
        Me.ComboEdit2.MenuManager = Me.BarManager
        Me.ComboEdit2.Name = "ComboEdit2"
        Me.ComboEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboEdit2.Properties.DropDownRows = 10
        Me.ComboEdit2.Properties.NullText = String.Empty
        Me.ComboEdit2.Size = New System.Drawing.Size(197, 20)
        Me.ComboEdit2.TabIndex = 607
        '
        'ComboLabel1
        '
        Me.ComboLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ComboLabel1.Location = New System.Drawing.Point(17, 29)
        Me.ComboLabel1.Name = "ComboLabel1"
        Me.ComboLabel1.Size = New System.Drawing.Size(89, 13)
        Me.ComboLabel1.TabIndex = 604
        Me.ComboLabel1.Text = CallerVerifier.GetString2(-1142426191)
        '
        'ComboLabel2
        '
        Me.ComboLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ComboLabel2.Location = New System.Drawing.Point(17, 55)
        Me.ComboLabel2.Name = "ComboLabel2"
        Me.ComboLabel2.Size = New System.Drawing.Size(77, 13)
        Me.ComboLabel2.TabIndex = 606
        Me.ComboLabel2.Text = CallerVerifier.GetString2(-1142426264)
        '
        'GridGroup
        '
        Me.GridGroup.Controls.Add(Me.ColumnsGrid)
        Me.GridGroup.Location = New System.Drawing.Point(3, 225)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(313, 229)
        Me.GridGroup.TabIndex = 603
        Me.GridGroup.Text = "Orientamento fladen"
        '
        'ColumnsGrid
        '
        Me.ColumnsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColumnsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ColumnsGrid.Location = New System.Drawing.Point(5, 26)
        Me.ColumnsGrid.MainView = Me.ColumnsView
        Me.ColumnsGrid.Name = "ColumnsGrid"
        Me.ColumnsGrid.Size = New System.Drawing.Size(303, 198)
        Me.ColumnsGrid.TabIndex = 549
        Me.ColumnsGrid.UseEmbeddedNavigator = True
        Me.ColumnsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ColumnsView})
        '
        'ColumnsView
        '
        Me.ColumnsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColumnsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ColumnsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ColumnsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColumnsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColumnsView.ColumnPanelRowHeight = 25
        Me.ColumnsView.GridControl = Me.ColumnsGrid
        Me.ColumnsView.Name = "ColumnsView"
        Me.ColumnsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColumnsView.OptionsSelection.MultiSelect = True
        Me.ColumnsView.OptionsView.EnableAppearanceEvenRow = True
        Me.ColumnsView.OptionsView.EnableAppearanceOddRow = True
        Me.ColumnsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ColumnsView.OptionsView.RowAutoHeight = True
        Me.ColumnsView.OptionsView.ShowGroupPanel = False
        '
        'OpenDetailsButton
        '
        Me.OpenDetailsButton.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenDetailsButton.Location = New System.Drawing.Point(322, 267)
        Me.OpenDetailsButton.Name = "OpenDetailsButton"
        Me.OpenDetailsButton.Size = New System.Drawing.Size(126, 27)
        ToolTipTitleItem10.Text = "Aiuto d'orientamento"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Il verso del senso di stampa può dipendere dal materiale utilizzato su cui si vuo" & _
            "le stampare."
        SuperToolTip1.Items.Add(ToolTipTitleItem10)
        SuperToolTip1.Items.Add(ToolTipItem10)
        Me.OpenDetailsButton.SuperTip = SuperToolTip1
        Me.OpenDetailsButton.TabIndex = 602
        Me.OpenDetailsButton.TabStop = False
        Me.OpenDetailsButton.Text = "Aiuto d'orientamento"
        '
        'LookupGroup
        '
        Me.LookupGroup.Controls.Add(Me.LookupLabel3)
        Me.LookupGroup.Controls.Add(Me.LookupEdit3)
        Me.LookupGroup.Controls.Add(Me.LookupLabel4)
        Me.LookupGroup.Controls.Add(Me.LookupEdit4)
        Me.LookupGroup.Controls.Add(Me.LookupLabel1)
        Me.LookupGroup.Controls.Add(Me.LookupEdit1)
        Me.LookupGroup.Controls.Add(Me.LookupLabel2)
        Me.LookupGroup.Controls.Add(Me.LookupEdit2)
        Me.LookupGroup.Location = New System.Drawing.Point(3, 3)
        Me.LookupGroup.Name = "LookupGroup"
        Me.LookupGroup.Size = New System.Drawing.Size(313, 216)
        Me.LookupGroup.TabIndex = 599
        Me.LookupGroup.Text = "Lista stampanti disponibili"
        '
        'LookupLabel3
        '
        Me.LookupLabel3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookupLabel3.Location = New System.Drawing.Point(5, 122)
        Me.LookupLabel3.Name = "LookupLabel3"
        Me.LookupLabel3.Size = New System.Drawing.Size(142, 13)
        Me.LookupLabel3.TabIndex = 555
        Me.LookupLabel3.Text = "Stampante Documenti digitali"
        '
        'LookupEdit3
        '
        Me.LookupEdit3.Location = New System.Drawing.Point(5, 141)
        Me.LookupEdit3.MenuManager = Me.BarManager
        Me.LookupEdit3.Name = "LookupEdit3"
        Me.LookupEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit3.Properties.DropDownRows = 10
        Me.LookupEdit3.Properties.NullText = String.Empty
        Me.LookupEdit3.Size = New System.Drawing.Size(295, 20)
        Me.LookupEdit3.TabIndex = 554
        Me.LookupEdit3.ToolTip = "Stampante associata ad un ordine, ricevuta, conferma d'ordine ecc."
        '
        'LookupLabel4
        '
        Me.LookupLabel4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookupLabel4.Location = New System.Drawing.Point(5, 172)
        Me.LookupLabel4.Name = "LookupLabel4"
        Me.LookupLabel4.Size = New System.Drawing.Size(111, 13)
        Me.LookupLabel4.TabIndex = 553
        Me.LookupLabel4.Text = CallerVerifier.GetString2(-1144492388)
        '
        'LookupEdit4
        '
        Me.LookupEdit4.Location = New System.Drawing.Point(5, 191)
        Me.LookupEdit4.MenuManager = Me.BarManager
        Me.LookupEdit4.Name = "LookupEdit4"
        Me.LookupEdit4.Properties.BestFitRowCount = 100
        Me.LookupEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit4.Properties.DropDownRows = 10
        Me.LookupEdit4.Properties.NullText = String.Empty
        Me.LookupEdit4.Properties.ValidateOnEnterKey = True
        Me.LookupEdit4.Size = New System.Drawing.Size(295, 20)
        Me.LookupEdit4.TabIndex = 552
        '
        'LookupLabel1
        '
        Me.LookupLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookupLabel1.Location = New System.Drawing.Point(5, 29)
        Me.LookupLabel1.Name = "LookupLabel1"
        Me.LookupLabel1.Size = New System.Drawing.Size(286, 13)
        Me.LookupLabel1.TabIndex = 551
        Me.LookupLabel1.Text = "Apri cartella esportazione su cui appoggiarsi come stampante virtuale"
        '
        'LookupEdit1
        '
        Me.LookupEdit1.Location = New System.Drawing.Point(5, 48)
        Me.LookupEdit1.MenuManager = Me.BarManager
        Me.LookupEdit1.Name = "LookupEdit1"
        Me.LookupEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit1.Properties.DropDownRows = 10
        Me.LookupEdit1.Properties.NullText = String.Empty
        Me.LookupEdit1.Size = New System.Drawing.Size(295, 20)
        Me.LookupEdit1.TabIndex = 550
        Me.LookupEdit1.ToolTip = CallerVerifier.GetString2(-1142487433)
        '
        'LookupLabel2
        '
        Me.LookupLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookupLabel2.Location = New System.Drawing.Point(5, 76)
        Me.LookupLabel2.Name = "LookupLabel2"
        Me.LookupLabel2.Size = New System.Drawing.Size(280, 13)
        Me.LookupLabel2.TabIndex = 295
        Me.LookupLabel2.Text = "Cartella per invio automatico stampe su stampanti di rete"
        '
        'LookupEdit2
        '
        Me.LookupEdit2.Location = New System.Drawing.Point(5, 95)
        Me.LookupEdit2.MenuManager = Me.BarManager
        Me.LookupEdit2.Name = "LookupEdit2"
        Me.LookupEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit2.Properties.DropDownRows = 10
        Me.LookupEdit2.Properties.NullText = String.Empty
        Me.LookupEdit2.Size = New System.Drawing.Size(295, 20)
        Me.LookupEdit2.TabIndex = 294
        Me.LookupEdit2.ToolTip = "Stampante associata ad un ordine, ricevuta, conferma d'ordine ecc."
        '
        'AppearanceGroup
        '
        Me.AppearanceGroup.Controls.Add(Me.SpinCheckLabel)
        Me.AppearanceGroup.Controls.Add(Me.SpinCheckEdit)
        Me.AppearanceGroup.Controls.Add(Me.SpinEdit3)
        Me.AppearanceGroup.Controls.Add(Me.SpinLabel1)
        Me.AppearanceGroup.Controls.Add(Me.SpinEdit1)
        Me.AppearanceGroup.Controls.Add(Me.SpinLabel2)
        Me.AppearanceGroup.Controls.Add(Me.SpinEdit2)
        Me.AppearanceGroup.Controls.Add(Me.ColorPicker6)
        Me.AppearanceGroup.Controls.Add(Me.ColorLabel6)
        Me.AppearanceGroup.Controls.Add(Me.ColorPicker5)
        Me.AppearanceGroup.Controls.Add(Me.ColorLabel5)
        Me.AppearanceGroup.Controls.Add(Me.ColorPicker4)
        Me.AppearanceGroup.Controls.Add(Me.ColorLabel4)
        Me.AppearanceGroup.Controls.Add(Me.ColorPicker3)
        Me.AppearanceGroup.Controls.Add(Me.ColorLabel3)
        Me.AppearanceGroup.Controls.Add(Me.ColorPicker2)
        Me.AppearanceGroup.Controls.Add(Me.ColorLabel2)
        Me.AppearanceGroup.Controls.Add(Me.ColorPicker1)
        Me.AppearanceGroup.Controls.Add(Me.ColorLabel1)
        Me.AppearanceGroup.Location = New System.Drawing.Point(322, 3)
        Me.AppearanceGroup.Name = "AppearanceGroup"
        Me.AppearanceGroup.Size = New System.Drawing.Size(360, 258)
        Me.AppearanceGroup.TabIndex = 596
        Me.AppearanceGroup.Text = "Associazione stampanti/esportazioni"
        '
        'SpinCheckLabel
        '
        Me.SpinCheckLabel.AutoSize = True
        Me.SpinCheckLabel.Location = New System.Drawing.Point(55, 228)
        Me.SpinCheckLabel.Name = "SpinCheckLabel"
        Me.SpinCheckLabel.Size = New System.Drawing.Size(128, 13)
        Me.SpinCheckLabel.TabIndex = 291
        Me.SpinCheckLabel.Text = "Destinazioni/Storicizzazione"
        '
        'SpinCheckEdit
        '
        Me.SpinCheckEdit.Location = New System.Drawing.Point(257, 225)
        Me.SpinCheckEdit.MenuManager = Me.BarManager
        Me.SpinCheckEdit.Name = "SpinCheckEdit"
        Me.SpinCheckEdit.Properties.Caption = "Separa cartelle"
        Me.SpinCheckEdit.Size = New System.Drawing.Size(57, 20)
        Me.SpinCheckEdit.TabIndex = 290
        '
        'SpinEdit3
        '
        Me.SpinEdit3.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SpinEdit3.Location = New System.Drawing.Point(190, 225)
        Me.SpinEdit3.MenuManager = Me.BarManager
        Me.SpinEdit3.Name = "SpinEdit3"
        Me.SpinEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit3.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.SpinEdit3.Size = New System.Drawing.Size(61, 20)
        Me.SpinEdit3.TabIndex = 289
        '
        'SpinLabel1
        '
        Me.SpinLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SpinLabel1.Location = New System.Drawing.Point(109, 203)
        Me.SpinLabel1.Name = "SpinLabel1"
        Me.SpinLabel1.Size = New System.Drawing.Size(74, 13)
        Me.SpinLabel1.TabIndex = 284
        Me.SpinLabel1.Text = "dall'alto, a capo"
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(190, 199)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(61, 20)
        Me.SpinEdit1.TabIndex = 283
        '
        'SpinLabel2
        '
        Me.SpinLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SpinLabel2.Location = New System.Drawing.Point(109, 177)
        Me.SpinLabel2.Name = "SpinLabel2"
        Me.SpinLabel2.Size = New System.Drawing.Size(75, 13)
        Me.SpinLabel2.TabIndex = 282
        Me.SpinLabel2.Text = "Offset sinistro"
        '
        'SpinEdit2
        '
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(190, 173)
        Me.SpinEdit2.Name = "SpinEdit2"
        Me.SpinEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit2.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.SpinEdit2.Size = New System.Drawing.Size(61, 20)
        Me.SpinEdit2.TabIndex = 281
        '
        'ColorPicker6
        '
        Me.ColorPicker6.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ColorPicker6.Location = New System.Drawing.Point(190, 146)
        Me.ColorPicker6.Name = "ColorPicker6"
        Me.ColorPicker6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorPicker6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker6.Size = New System.Drawing.Size(161, 18)
        Me.ColorPicker6.TabIndex = 279
        '
        'ColorLabel6
        '
        Me.ColorLabel6.AutoSize = True
        Me.ColorLabel6.Location = New System.Drawing.Point(14, 148)
        Me.ColorLabel6.Name = "ColorLabel6"
        Me.ColorLabel6.Size = New System.Drawing.Size(134, 13)
        Me.ColorLabel6.TabIndex = 280
        Me.ColorLabel6.Text = "Colore d'evidenza stampe"
        '
        'ColorPicker5
        '
        Me.ColorPicker5.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ColorPicker5.Location = New System.Drawing.Point(190, 122)
        Me.ColorPicker5.Name = "ColorPicker5"
        Me.ColorPicker5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorPicker5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker5.Size = New System.Drawing.Size(161, 18)
        Me.ColorPicker5.TabIndex = 277
        '
        'ColorLabel5
        '
        Me.ColorLabel5.AutoSize = True
        Me.ColorLabel5.Location = New System.Drawing.Point(14, 124)
        Me.ColorLabel5.Name = "ColorLabel5"
        Me.ColorLabel5.Size = New System.Drawing.Size(134, 13)
        Me.ColorLabel5.TabIndex = 278
        Me.ColorLabel5.Text = "Stampa scontrino in cassa"
        '
        'ColorPicker4
        '
        Me.ColorPicker4.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ColorPicker4.Location = New System.Drawing.Point(190, 98)
        Me.ColorPicker4.Name = "ColorPicker4"
        Me.ColorPicker4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorPicker4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker4.Size = New System.Drawing.Size(161, 18)
        Me.ColorPicker4.TabIndex = 275
        '
        'ColorLabel4
        '
        Me.ColorLabel4.AutoSize = True
        Me.ColorLabel4.Location = New System.Drawing.Point(14, 100)
        Me.ColorLabel4.Name = "ColorLabel4"
        Me.ColorLabel4.Size = New System.Drawing.Size(151, 13)
        Me.ColorLabel4.TabIndex = 276
        Me.ColorLabel4.Text = "Colore intestazione fogli stampa"
        '
        'ColorPicker3
        '
        Me.ColorPicker3.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ColorPicker3.Location = New System.Drawing.Point(190, 74)
        Me.ColorPicker3.Name = "ColorPicker3"
        Me.ColorPicker3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorPicker3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker3.Size = New System.Drawing.Size(161, 18)
        Me.ColorPicker3.TabIndex = 273
        '
        'ColorLabel3
        '
        Me.ColorLabel3.AutoSize = True
        Me.ColorLabel3.Location = New System.Drawing.Point(14, 76)
        Me.ColorLabel3.Name = "ColorLabel3"
        Me.ColorLabel3.Size = New System.Drawing.Size(151, 13)
        Me.ColorLabel3.TabIndex = 274
        Me.ColorLabel3.Text = "Colore intestazione fogli stampa"
        '
        'ColorPicker2
        '
        Me.ColorPicker2.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ColorPicker2.Location = New System.Drawing.Point(190, 50)
        Me.ColorPicker2.Name = "ColorPicker2"
        Me.ColorPicker2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorPicker2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker2.Size = New System.Drawing.Size(161, 18)
        Me.ColorPicker2.TabIndex = 271
        '
        'ColorLabel2
        '
        Me.ColorLabel2.AutoSize = True
        Me.ColorLabel2.Location = New System.Drawing.Point(14, 52)
        Me.ColorLabel2.Name = "ColorLabel2"
        Me.ColorLabel2.Size = New System.Drawing.Size(150, 13)
        Me.ColorLabel2.TabIndex = 272
        Me.ColorLabel2.Text = "Colore scritte secondarie"
        '
        'ColorPicker1
        '
        Me.ColorPicker1.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ColorPicker1.Location = New System.Drawing.Point(190, 26)
        Me.ColorPicker1.Name = "ColorPicker1"
        Me.ColorPicker1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorPicker1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker1.Size = New System.Drawing.Size(161, 18)
        Me.ColorPicker1.TabIndex = 269
        '
        'ColorLabel1
        '
        Me.ColorLabel1.AutoSize = True
        Me.ColorLabel1.Location = New System.Drawing.Point(14, 28)
        Me.ColorLabel1.Name = "ColorLabel1"
        Me.ColorLabel1.Size = New System.Drawing.Size(150, 13)
        Me.ColorLabel1.TabIndex = 270
        Me.ColorLabel1.Text = "Colore titoli nelle colonne"
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.PathLabel)
        Me.HistoryTab.Controls.Add(Me.BrowseButton)
        Me.HistoryTab.Controls.Add(Me.PathEdit)
        Me.HistoryTab.Controls.Add(Me.EntriesLabel)
        Me.HistoryTab.Controls.Add(Me.EntriesGrid)
        Me.HistoryTab.Controls.Add(Me.CheckGroup)
        Me.HistoryTab.Name = "HistoryTab"
        Me.HistoryTab.Size = New System.Drawing.Size(690, 458)
        Me.HistoryTab.Text = "Impostazioni collegamenti"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(3, 348)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(248, 13)
        Me.PathLabel.TabIndex = 557
        Me.PathLabel.Text = "Cartella principale login Belrora (lasciare vuoto per disabilitare)"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(504, 367)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 20)
        Me.BrowseButton.TabIndex = 556
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = "..."
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(3, 367)
        Me.PathEdit.MenuManager = Me.BarManager
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Size = New System.Drawing.Size(501, 20)
        Me.PathEdit.TabIndex = 555
        '
        'EntriesLabel
        '
        Me.EntriesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EntriesLabel.Location = New System.Drawing.Point(3, 117)
        Me.EntriesLabel.Name = "EntriesLabel"
        Me.EntriesLabel.Size = New System.Drawing.Size(190, 13)
        Me.EntriesLabel.TabIndex = 554
        Me.EntriesLabel.Text = "Elenco caselle da controllare per colore"
        '
        'EntriesGrid
        '
        Me.EntriesGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.EntriesGrid.Location = New System.Drawing.Point(3, 136)
        Me.EntriesGrid.MainView = Me.EntriesView
        Me.EntriesGrid.Name = "EntriesGrid"
        Me.EntriesGrid.Size = New System.Drawing.Size(432, 190)
        Me.EntriesGrid.TabIndex = 543
        Me.EntriesGrid.UseEmbeddedNavigator = True
        Me.EntriesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.EntriesView})
        '
        'EntriesView
        '
        Me.EntriesView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EntriesView.Appearance.HeaderPanel.Options.UseFont = True
        Me.EntriesView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.EntriesView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EntriesView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.EntriesView.ColumnPanelRowHeight = 25
        Me.EntriesView.GridControl = Me.EntriesGrid
        Me.EntriesView.Name = "EntriesView"
        Me.EntriesView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.EntriesView.OptionsSelection.MultiSelect = True
        Me.EntriesView.OptionsView.EnableAppearanceEvenRow = True
        Me.EntriesView.OptionsView.EnableAppearanceOddRow = True
        Me.EntriesView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.EntriesView.OptionsView.RowAutoHeight = True
        Me.EntriesView.OptionsView.ShowGroupPanel = False
        '
        'CheckGroup
        '
        Me.CheckGroup.Controls.Add(Me.OptionCheck1)
        Me.CheckGroup.Controls.Add(Me.OptionCheck2)
        Me.CheckGroup.Controls.Add(Me.OptionCheck3)
        Me.CheckGroup.Controls.Add(Me.OptionCheck4)
        Me.CheckGroup.Controls.Add(Me.OptionCheck5)
        Me.CheckGroup.Location = New System.Drawing.Point(3, 3)
        Me.CheckGroup.Name = "CheckGroup"
        Me.CheckGroup.Size = New System.Drawing.Size(255, 108)
        Me.CheckGroup.TabIndex = 0
        Me.CheckGroup.Text = "Apri cartella prima di stampare"
        '
        'OptionCheck1
        '
        Me.OptionCheck1.EditValue = True
        Me.OptionCheck1.Location = New System.Drawing.Point(127, 78)
        Me.OptionCheck1.MenuManager = Me.BarManager
        Me.OptionCheck1.Name = "OptionCheck1"
        Me.OptionCheck1.Properties.Caption = "Orientamento fladen"
        Me.OptionCheck1.Size = New System.Drawing.Size(113, 20)
        Me.OptionCheck1.TabIndex = 296
        '
        'OptionCheck2
        '
        Me.OptionCheck2.EditValue = True
        Me.OptionCheck2.Location = New System.Drawing.Point(127, 52)
        Me.OptionCheck2.MenuManager = Me.BarManager
        Me.OptionCheck2.Name = "OptionCheck2"
        Me.OptionCheck2.Properties.Caption = "Dimensioni supporto"
        Me.OptionCheck2.Size = New System.Drawing.Size(113, 20)
        Me.OptionCheck2.TabIndex = 295
        '
        'OptionCheck3
        '
        Me.OptionCheck3.EditValue = True
        Me.OptionCheck3.Location = New System.Drawing.Point(127, 26)
        Me.OptionCheck3.MenuManager = Me.BarManager
        Me.OptionCheck3.Name = "OptionCheck3"
        Me.OptionCheck3.Properties.Caption = "Anteprima album"
        Me.OptionCheck3.Size = New System.Drawing.Size(113, 20)
        Me.OptionCheck3.TabIndex = 294
        '
        'OptionCheck4
        '
        Me.OptionCheck4.EditValue = True
        Me.OptionCheck4.Location = New System.Drawing.Point(8, 52)
        Me.OptionCheck4.MenuManager = Me.BarManager
        Me.OptionCheck4.Name = "OptionCheck4"
        Me.OptionCheck4.Properties.Caption = "Proof"
        Me.OptionCheck4.Size = New System.Drawing.Size(113, 20)
        Me.OptionCheck4.TabIndex = 292
        '
        'OptionCheck5
        '
        Me.OptionCheck5.EditValue = True
        Me.OptionCheck5.Location = New System.Drawing.Point(8, 26)
        Me.OptionCheck5.MenuManager = Me.BarManager
        Me.OptionCheck5.Name = "OptionCheck5"
        Me.OptionCheck5.Properties.Caption = "Stampa stampati"
        Me.OptionCheck5.Size = New System.Drawing.Size(113, 20)
        Me.OptionCheck5.TabIndex = 291
        '
        'PreferencesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 550)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "PreferencesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opzioni di collegamento stampante"
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.SettingsTab.ResumeLayout(False)
        CType(Me.ComboGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ComboGroup.ResumeLayout(False)
        Me.ComboGroup.PerformLayout()
        CType(Me.ComboEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.ColumnsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupGroup.ResumeLayout(False)
        Me.LookupGroup.PerformLayout()
        CType(Me.LookupEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppearanceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppearanceGroup.ResumeLayout(False)
        Me.AppearanceGroup.PerformLayout()
        CType(Me.SpinCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryTab.ResumeLayout(False)
        Me.HistoryTab.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntriesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntriesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CheckGroup.ResumeLayout(False)
        CType(Me.OptionCheck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ExtraBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SettingsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AppearanceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColorPicker1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorLabel1 As System.Windows.Forms.Label
    Friend WithEvents ColorPicker4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorLabel4 As System.Windows.Forms.Label
    Friend WithEvents ColorPicker3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorLabel3 As System.Windows.Forms.Label
    Friend WithEvents ColorPicker2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorLabel2 As System.Windows.Forms.Label
    Friend WithEvents ColorPicker6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorLabel6 As System.Windows.Forms.Label
    Friend WithEvents ColorPicker5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorLabel5 As System.Windows.Forms.Label
    Friend WithEvents LookupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SpinLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OpenDetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookupLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookupLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SpinCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinCheckLabel As System.Windows.Forms.Label
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColumnsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColumnsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LookupLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ComboGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ComboEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ComboEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ComboLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HistoryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CheckGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EntriesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents EntriesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EntriesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
End Class
