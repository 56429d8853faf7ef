Partial Public NotInheritable Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetGroupLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetDetailsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetAttachmentsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheckSix = New DevExpress.XtraEditors.CheckEdit()
        Me.EleventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.OptionCheckFour = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.OptionCheckThree = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionCheckTwo = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheckOne = New DevExpress.XtraEditors.CheckEdit()
        Me.MainProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.GridMenuItemOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GridMenuItemTwo = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridMenuItemThree = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.TenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.TwelfthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FourteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EleventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.EighteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.NinthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.OptionCheckFive = New DevExpress.XtraEditors.CheckEdit()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventeenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.GetOpenButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.GetGroupLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.OptionCheckSix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheckFour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheckThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheckTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheckOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.FirstMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourthTabPage.SuspendLayout()
        CType(Me.FourthMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FifthTabPage.SuspendLayout()
        CType(Me.ThirdMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdTabPage.SuspendLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SixthTabPage.SuspendLayout()
        CType(Me.FifthMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheckFive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.FirstTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(665, 594)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage, Me.FourthTabPage, Me.FifthTabPage, Me.ThirdTabPage, Me.SixthTabPage})
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.GetOpenButton)
        Me.FirstTabPage.Controls.Add(Me.GetResultLabel)
        Me.FirstTabPage.Controls.Add(Me.GetGroupLookup)
        Me.FirstTabPage.Controls.Add(Me.GetDetailsLabel)
        Me.FirstTabPage.Controls.Add(Me.NinthButton)
        Me.FirstTabPage.Controls.Add(Me.FourthButton)
        Me.FirstTabPage.Controls.Add(Me.SecondTextBox)
        Me.FirstTabPage.Controls.Add(Me.OptionsGroup)
        Me.FirstTabPage.Controls.Add(Me.MainProgressBar)
        Me.FirstTabPage.Controls.Add(Me.MainGrid)
        Me.FirstTabPage.Controls.Add(Me.SecondButton)
        Me.FirstTabPage.Controls.Add(Me.FirstButton)
        Me.FirstTabPage.ImageOptions.Image = ImageResources.GetBitmap610()
        Me.FirstTabPage.Name = "FirstTabPage"
        Me.FirstTabPage.Size = New System.Drawing.Size(663, 566)
        Me.FirstTabPage.Text = "Anagrafica"
        '
        'GetResultLabel
        '
        Me.GetResultLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetResultLabel.Appearance.Options.UseForeColor = True
        Me.GetResultLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetResultLabel.Location = New System.Drawing.Point(255, 154)
        Me.GetResultLabel.Name = "GetResultLabel"
        Me.GetResultLabel.Size = New System.Drawing.Size(38, 13)
        Me.GetResultLabel.TabIndex = 631
        Me.GetResultLabel.Text = "noCF/P.I"
        Me.GetResultLabel.Visible = False
        '
        'GetGroupLookup
        '
        Me.GetGroupLookup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetGroupLookup.Location = New System.Drawing.Point(130, 509)
        Me.GetGroupLookup.Name = "GetGroupLookup"
        Me.GetGroupLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetGroupLookup.Properties.NullText = ""
        Me.GetGroupLookup.Size = New System.Drawing.Size(152, 20)
        ToolTipTitleItem1.Text = "Va dichiarata sul Documento"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetGroupLookup.SuperTip = SuperToolTip1
        Me.GetGroupLookup.TabIndex = 628
        '
        'GetDetailsLabel
        '
        Me.GetDetailsLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDetailsLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.GetDetailsLabel.Appearance.Options.UseForeColor = True
        Me.GetDetailsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetDetailsLabel.Location = New System.Drawing.Point(11, 512)
        Me.GetDetailsLabel.Name = "GetDetailsLabel"
        Me.GetDetailsLabel.Size = New System.Drawing.Size(103, 13)
        Me.GetDetailsLabel.TabIndex = 629
        Me.GetDetailsLabel.Text = "Canale Diverso               "
        '
        'NinthButton
        '
        Me.NinthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NinthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NinthButton.Appearance.Options.UseFont = True
        Me.NinthButton.ImageOptions.Image = ImageResources.GetBitmap094()
        Me.NinthButton.Location = New System.Drawing.Point(255, 112)
        Me.NinthButton.Name = "NinthButton"
        Me.NinthButton.Size = New System.Drawing.Size(156, 36)
        Me.NinthButton.TabIndex = 613
        Me.NinthButton.Text = "Avvia Sincronizza"
        '
        'FourthButton
        '
        Me.FourthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FourthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourthButton.Appearance.Options.UseFont = True
        Me.FourthButton.ImageOptions.Image = ImageResources.GetBitmap0562()
        Me.FourthButton.Location = New System.Drawing.Point(107, 112)
        Me.FourthButton.Name = "FourthButton"
        Me.FourthButton.Size = New System.Drawing.Size(142, 36)
        Me.FourthButton.TabIndex = 612
        Me.FourthButton.Text = "Sfoglia Infinity"
        Me.FourthButton.Visible = False
        '
        'SecondTextBox
        '
        Me.SecondTextBox.Location = New System.Drawing.Point(426, 512)
        Me.SecondTextBox.Name = "SecondTextBox"
        Me.SecondTextBox.Size = New System.Drawing.Size(51, 20)
        Me.SecondTextBox.TabIndex = 614
        Me.SecondTextBox.Visible = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.GetAttachmentsLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionCheckSix)
        Me.OptionsGroup.Controls.Add(Me.EleventhLabel)
        Me.OptionsGroup.Controls.Add(Me.SeventhTextBox)
        Me.OptionsGroup.Controls.Add(Me.OptionCheckFour)
        Me.OptionsGroup.Controls.Add(Me.ThirteenthButton)
        Me.OptionsGroup.Controls.Add(Me.SeventhButton)
        Me.OptionsGroup.Controls.Add(Me.LogoPicture)
        Me.OptionsGroup.Controls.Add(Me.OptionCheckThree)
        Me.OptionsGroup.Controls.Add(Me.ThirdButton)
        Me.OptionsGroup.Controls.Add(Me.OptionCheckTwo)
        Me.OptionsGroup.Controls.Add(Me.OptionCheckOne)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 6)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(657, 100)
        Me.OptionsGroup.TabIndex = 611
        Me.OptionsGroup.Text = "Email"
        '
        'GetAttachmentsLabel
        '
        Me.GetAttachmentsLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetAttachmentsLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetAttachmentsLabel.Appearance.Options.UseForeColor = True
        Me.GetAttachmentsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetAttachmentsLabel.Location = New System.Drawing.Point(480, 29)
        Me.GetAttachmentsLabel.Name = "GetAttachmentsLabel"
        Me.GetAttachmentsLabel.Size = New System.Drawing.Size(75, 13)
        Me.GetAttachmentsLabel.TabIndex = 630
        Me.GetAttachmentsLabel.Text = "Email_Ammin   "
        Me.GetAttachmentsLabel.Visible = False
        '
        'OptionCheckSix
        '
        Me.OptionCheckSix.Location = New System.Drawing.Point(326, 26)
        Me.OptionCheckSix.Name = "OptionCheckSix"
        Me.OptionCheckSix.Properties.Caption = "Invia Email ?"
        Me.OptionCheckSix.Size = New System.Drawing.Size(157, 20)
        ToolTipTitleItem2.Text = "Va dichiarata sul Documento"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OptionCheckSix.SuperTip = SuperToolTip2
        Me.OptionCheckSix.TabIndex = 619
        Me.OptionCheckSix.Visible = False
        '
        'EleventhLabel
        '
        Me.EleventhLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EleventhLabel.Appearance.Options.UseForeColor = True
        Me.EleventhLabel.Location = New System.Drawing.Point(170, 76)
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.EleventhLabel.Size = New System.Drawing.Size(44, 13)
        Me.EleventhLabel.TabIndex = 618
        Me.EleventhLabel.Text = "Porta TLS"
        Me.EleventhLabel.Visible = False
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.EditValue = ""
        Me.SeventhTextBox.Location = New System.Drawing.Point(220, 72)
        Me.SeventhTextBox.Name = "SeventhTextBox"
        Me.SeventhTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventhTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SeventhTextBox.Properties.Appearance.Options.UseFont = True
        Me.SeventhTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.SeventhTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SeventhTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SeventhTextBox.Size = New System.Drawing.Size(73, 22)
        Me.SeventhTextBox.TabIndex = 617
        Me.SeventhTextBox.Visible = False
        '
        'OptionCheckFour
        '
        Me.OptionCheckFour.Location = New System.Drawing.Point(470, 73)
        Me.OptionCheckFour.Name = "OptionCheckFour"
        Me.OptionCheckFour.Properties.Caption = "TLS"
        Me.OptionCheckFour.Size = New System.Drawing.Size(103, 20)
        ToolTipTitleItem3.Text = "Va dichiarata sul Documento"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OptionCheckFour.SuperTip = SuperToolTip3
        Me.OptionCheckFour.TabIndex = 616
        '
        'ThirteenthButton
        '
        Me.ThirteenthButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.ThirteenthButton.Location = New System.Drawing.Point(326, 70)
        Me.ThirteenthButton.Name = "ThirteenthButton"
        Me.ThirteenthButton.Size = New System.Drawing.Size(138, 24)
        Me.ThirteenthButton.TabIndex = 615
        Me.ThirteenthButton.Text = "Impostaz. Emali In Uscita"
        Me.ThirteenthButton.ToolTip = "Impostaz. Emali In Uscita"
        '
        'SeventhButton
        '
        Me.SeventhButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SeventhButton.Appearance.Options.UseFont = True
        Me.SeventhButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SeventhButton.Location = New System.Drawing.Point(220, 22)
        Me.SeventhButton.Name = "SeventhButton"
        Me.SeventhButton.Size = New System.Drawing.Size(39, 17)
        Me.SeventhButton.TabIndex = 613
        Me.SeventhButton.Text = "Cambia"
        Me.SeventhButton.Visible = False
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.GetBitmap510()
        Me.LogoPicture.Location = New System.Drawing.Point(0, 24)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Size = New System.Drawing.Size(164, 64)
        Me.LogoPicture.TabIndex = 565
        '
        'OptionCheckThree
        '
        Me.OptionCheckThree.Location = New System.Drawing.Point(470, 48)
        Me.OptionCheckThree.Name = "OptionCheckThree"
        Me.OptionCheckThree.Properties.Caption = "Guida User_TLS"
        Me.OptionCheckThree.Size = New System.Drawing.Size(182, 20)
        ToolTipTitleItem4.Text = "Va dichiarata sul Documento"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.OptionCheckThree.SuperTip = SuperToolTip4
        Me.OptionCheckThree.TabIndex = 564
        '
        'ThirdButton
        '
        Me.ThirdButton.Location = New System.Drawing.Point(170, 26)
        Me.ThirdButton.Name = "ThirdButton"
        Me.ThirdButton.Size = New System.Drawing.Size(41, 25)
        Me.ThirdButton.TabIndex = 566
        Me.ThirdButton.Text = "Color"
        Me.ThirdButton.Visible = False
        '
        'OptionCheckTwo
        '
        Me.OptionCheckTwo.Location = New System.Drawing.Point(217, 48)
        Me.OptionCheckTwo.Name = "OptionCheckTwo"
        Me.OptionCheckTwo.Properties.Caption = "User_TLS ?"
        Me.OptionCheckTwo.Size = New System.Drawing.Size(103, 20)
        ToolTipTitleItem5.Text = "Va dichiarata sul Documento"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Canali Diversi scelti da tabella Canali"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "NB: CAPACE DI INVIARE E RICEVERE SE SU STESSO SERVER"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        Me.OptionCheckTwo.SuperTip = SuperToolTip5
        Me.OptionCheckTwo.TabIndex = 563
        '
        'OptionCheckOne
        '
        Me.OptionCheckOne.Location = New System.Drawing.Point(326, 48)
        Me.OptionCheckOne.Name = "OptionCheckOne"
        Me.OptionCheckOne.Properties.Caption = "GUEST || RICEV"
        Me.OptionCheckOne.Size = New System.Drawing.Size(138, 20)
        ToolTipTitleItem7.Text = "Va dichiarata sul Documento"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.OptionCheckOne.SuperTip = SuperToolTip6
        Me.OptionCheckOne.TabIndex = 562
        '
        'MainProgressBar
        '
        Me.MainProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainProgressBar.Location = New System.Drawing.Point(3, 535)
        Me.MainProgressBar.Name = "MainProgressBar"
        Me.MainProgressBar.Properties.ShowTitle = True
        Me.MainProgressBar.Properties.Step = 1
        Me.MainProgressBar.Size = New System.Drawing.Size(657, 25)
        Me.MainProgressBar.TabIndex = 610
        '
        'MainGrid
        '
        Me.MainGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGrid.ContextMenuStrip = Me.GridContextMenu
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(3, 185)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "MainGrid"
        Me.MainGrid.Size = New System.Drawing.Size(657, 321)
        Me.MainGrid.TabIndex = 609
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GridMenuItemOne, Me.GridMenuSeparator, Me.GridMenuItemTwo, Me.GridMenuItemThree})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 76)
        '
        'GridMenuItemOne
        '
        Me.GridMenuItemOne.Image = ImageResources.GetBitmap0542()
        Me.GridMenuItemOne.Name = "GridMenuItemOne"
        Me.GridMenuItemOne.Size = New System.Drawing.Size(242, 22)
        Me.GridMenuItemOne.Text = "ADD NEW"
        '
        'GridMenuSeparator
        '
        Me.GridMenuSeparator.Name = "GridMenuSeparator"
        Me.GridMenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'GridMenuItemTwo
        '
        Me.GridMenuItemTwo.Image = ImageResources.GetBitmap084()
        Me.GridMenuItemTwo.Name = "GridMenuItemTwo"
        Me.GridMenuItemTwo.Size = New System.Drawing.Size(242, 22)
        Me.GridMenuItemTwo.Text = "DELETE"
        '
        'GridMenuItemThree
        '
        Me.GridMenuItemThree.Image = ImageResources.BitmapResource039()
        Me.GridMenuItemThree.Name = "GridMenuItemThree"
        Me.GridMenuItemThree.Size = New System.Drawing.Size(242, 22)
        Me.GridMenuItemThree.Text = "BROWSER"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.MainGridView.Appearance.GroupRow.Options.UseFont = True
        Me.MainGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.Row.Options.UseFont = True
        Me.MainGridView.ColumnPanelRowHeight = 23
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.IndicatorWidth = 43
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsBehavior.Editable = False
        Me.MainGridView.OptionsBehavior.ReadOnly = True
        Me.MainGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'SecondButton
        '
        Me.SecondButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecondButton.Appearance.Options.UseFont = True
        Me.SecondButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SecondButton.Location = New System.Drawing.Point(417, 112)
        Me.SecondButton.Name = "SecondButton"
        Me.SecondButton.Size = New System.Drawing.Size(243, 35)
        ToolTipTitleItem8.Text = "Va dichiarata sul Documento"
        ToolTipItem7.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.SecondButton.SuperTip = SuperToolTip7
        Me.SecondButton.TabIndex = 565
        Me.SecondButton.Text = "Avvia Stampa servirà Method.OK"
        '
        'FirstButton
        '
        Me.FirstButton.ImageOptions.Image = ImageResources.GetBitmap223()
        Me.FirstButton.Location = New System.Drawing.Point(3, 112)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(98, 36)
        Me.FirstButton.TabIndex = 556
        Me.FirstButton.Text = "Nuova Clienti"
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.TenthButton)
        Me.SecondTabPage.Controls.Add(Me.FirstLabel)
        Me.SecondTabPage.Controls.Add(Me.FirstMemo)
        Me.SecondTabPage.ImageOptions.Image = CType(resources.GetObject("XtraTabPage5.ImageOptions.Image"), System.Drawing.Image)
        Me.SecondTabPage.Name = "SecondTabPage"
        Me.SecondTabPage.Size = New System.Drawing.Size(663, 566)
        Me.SecondTabPage.Text = "Invio Email"
        '
        'TenthButton
        '
        Me.TenthButton.ImageOptions.Image = ImageResources.GetEmailBitmap()
        Me.TenthButton.Location = New System.Drawing.Point(50, 3)
        Me.TenthButton.Name = "TenthButton"
        Me.TenthButton.Size = New System.Drawing.Size(24, 19)
        Me.TenthButton.TabIndex = 569
        Me.TenthButton.ToolTipTitle = "Email"
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstLabel.Location = New System.Drawing.Point(3, 7)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(19, 13)
        Me.FirstLabel.TabIndex = 566
        Me.FirstLabel.Text = "Invio Email"
        '
        'FirstMemo
        '
        Me.FirstMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FirstMemo.Location = New System.Drawing.Point(3, 25)
        Me.FirstMemo.Name = "FirstMemo"
        Me.FirstMemo.Size = New System.Drawing.Size(657, 538)
        Me.FirstMemo.TabIndex = 564
        '
        'FourthTabPage
        '
        Me.FourthTabPage.Controls.Add(Me.TwelfthButton)
        Me.FourthTabPage.Controls.Add(Me.FourthMemo)
        Me.FourthTabPage.Controls.Add(Me.FourthLabel)
        Me.FourthTabPage.ImageOptions.Image = CType(resources.GetObject("XtraTabPage15.ImageOptions.Image"), System.Drawing.Image)
        Me.FourthTabPage.Name = "FourthTabPage"
        Me.FourthTabPage.Size = New System.Drawing.Size(663, 566)
        Me.FourthTabPage.Text = "Segnalazioni"
        '
        'TwelfthButton
        '
        Me.TwelfthButton.ImageOptions.Image = ImageResources.GetEmailBitmap()
        Me.TwelfthButton.Location = New System.Drawing.Point(46, 3)
        Me.TwelfthButton.Name = "TwelfthButton"
        Me.TwelfthButton.Size = New System.Drawing.Size(24, 19)
        Me.TwelfthButton.TabIndex = 570
        Me.TwelfthButton.ToolTipTitle = "Email"
        '
        'FourthMemo
        '
        Me.FourthMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FourthMemo.Location = New System.Drawing.Point(0, 28)
        Me.FourthMemo.Name = "FourthMemo"
        Me.FourthMemo.Size = New System.Drawing.Size(657, 535)
        Me.FourthMemo.TabIndex = 568
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FourthLabel.Location = New System.Drawing.Point(3, 6)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(26, 13)
        Me.FourthLabel.TabIndex = 567
        Me.FourthLabel.Text = "Segnalazioni"
        '
        'FifthTabPage
        '
        Me.FifthTabPage.Controls.Add(Me.FourteenthButton)
        Me.FifthTabPage.Controls.Add(Me.FifthLabel)
        Me.FifthTabPage.Controls.Add(Me.EleventhButton)
        Me.FifthTabPage.Controls.Add(Me.ThirdMemo)
        Me.FifthTabPage.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.FifthTabPage.Name = "FifthTabPage"
        Me.FifthTabPage.Size = New System.Drawing.Size(663, 566)
        Me.FifthTabPage.Text = "FatturaPA"
        '
        'FourteenthButton
        '
        Me.FourteenthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FourteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourteenthButton.Appearance.Options.UseFont = True
        Me.FourteenthButton.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.FourteenthButton.Location = New System.Drawing.Point(170, 6)
        Me.FourteenthButton.Name = "FourteenthButton"
        Me.FourteenthButton.Size = New System.Drawing.Size(218, 27)
        Me.FourteenthButton.TabIndex = 571
        Me.FourteenthButton.Text = ""
        Me.FourteenthButton.ToolTip = ""
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FifthLabel.Location = New System.Drawing.Point(4, 9)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(48, 13)
        Me.FifthLabel.TabIndex = 570
        Me.FifthLabel.Text = "FatturaPA"
        '
        'EleventhButton
        '
        Me.EleventhButton.ImageOptions.Image = ImageResources.GetEmailBitmap()
        Me.EleventhButton.Location = New System.Drawing.Point(71, 6)
        Me.EleventhButton.Name = "EleventhButton"
        Me.EleventhButton.Size = New System.Drawing.Size(24, 19)
        Me.EleventhButton.TabIndex = 569
        Me.EleventhButton.ToolTipTitle = "Email"
        '
        'ThirdMemo
        '
        Me.ThirdMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThirdMemo.Location = New System.Drawing.Point(3, 39)
        Me.ThirdMemo.Name = "ThirdMemo"
        Me.ThirdMemo.Size = New System.Drawing.Size(657, 524)
        Me.ThirdMemo.TabIndex = 564
        '
        'ThirdTabPage
        '
        Me.ThirdTabPage.Controls.Add(Me.ThirdLabel)
        Me.ThirdTabPage.Controls.Add(Me.FirstLookUp)
        Me.ThirdTabPage.Controls.Add(Me.FifthButton)
        Me.ThirdTabPage.Controls.Add(Me.SummaryLabel)
        Me.ThirdTabPage.Controls.Add(Me.SecondMemo)
        Me.ThirdTabPage.Controls.Add(Me.SixthButton)
        Me.ThirdTabPage.Controls.Add(Me.EighthButton)
        Me.ThirdTabPage.Controls.Add(Me.PathTextBox)
        Me.ThirdTabPage.Controls.Add(Me.PathLabel)
        Me.ThirdTabPage.ImageOptions.Image = CType(resources.GetObject("XtraTabPage4.ImageOptions.Image"), System.Drawing.Image)
        Me.ThirdTabPage.Name = "ThirdTabPage"
        Me.ThirdTabPage.Size = New System.Drawing.Size(663, 566)
        Me.ThirdTabPage.Text = "Pag.Web"
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ThirdLabel.Appearance.Options.UseForeColor = True
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdLabel.Location = New System.Drawing.Point(295, 28)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(42, 13)
        Me.ThirdLabel.TabIndex = 571
        Me.ThirdLabel.Text = "Logo Fe "
        '
        'FirstLookUp
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(355, 26)
        Me.FirstLookUp.Name = "FirstLookUp"
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem9.Text = "Va dichiarata sul Documento"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.FirstLookUp.SuperTip = SuperToolTip8
        Me.FirstLookUp.TabIndex = 570
        '
        'FifthButton
        '
        Me.FifthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FifthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FifthButton.Appearance.Options.UseFont = True
        Me.FifthButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.FifthButton.Location = New System.Drawing.Point(63, 24)
        Me.FifthButton.Name = "FifthButton"
        Me.FifthButton.Size = New System.Drawing.Size(64, 24)
        Me.FifthButton.TabIndex = 569
        Me.FifthButton.Text = ""
        Me.FifthButton.Visible = False
        '
        'SummaryLabel
        '
        Me.SummaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SummaryLabel.Location = New System.Drawing.Point(4, 35)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Size = New System.Drawing.Size(45, 13)
        Me.SummaryLabel.TabIndex = 568
        Me.SummaryLabel.Text = ""
        '
        'SecondMemo
        '
        Me.SecondMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondMemo.Location = New System.Drawing.Point(-1, 53)
        Me.SecondMemo.Name = "SecondMemo"
        Me.SecondMemo.Size = New System.Drawing.Size(651, 510)
        Me.SecondMemo.TabIndex = 567
        '
        'SixthButton
        '
        Me.SixthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SixthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SixthButton.Appearance.Options.UseFont = True
        Me.SixthButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SixthButton.Location = New System.Drawing.Point(503, 13)
        Me.SixthButton.Name = "SixthButton"
        Me.SixthButton.Size = New System.Drawing.Size(149, 35)
        Me.SixthButton.TabIndex = 566
        Me.SixthButton.Text = "Avvia Stampa servirà Method.OK"
        '
        'EighthButton
        '
        Me.EighthButton.Location = New System.Drawing.Point(475, 3)
        Me.EighthButton.Name = "EighthButton"
        Me.EighthButton.Size = New System.Drawing.Size(23, 19)
        Me.EighthButton.TabIndex = 284
        Me.EighthButton.TabStop = False
        Me.EighthButton.Text = ""
        '
        'PathTextBox
        '
        Me.PathTextBox.Location = New System.Drawing.Point(63, 3)
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathTextBox.Size = New System.Drawing.Size(410, 20)
        Me.PathTextBox.TabIndex = 283
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(4, 6)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(32, 13)
        Me.PathLabel.TabIndex = 282
        Me.PathLabel.Text = ""
        '
        'SixthTabPage
        '
        Me.SixthTabPage.Controls.Add(Me.EighteenthButton)
        Me.SixthTabPage.Controls.Add(Me.FifthMemo)
        Me.SixthTabPage.Controls.Add(Me.NinthLabel)
        Me.SixthTabPage.Controls.Add(Me.TenthLabel)
        Me.SixthTabPage.Controls.Add(Me.FifthTextBox)
        Me.SixthTabPage.Controls.Add(Me.SixthTextBox)
        Me.SixthTabPage.Controls.Add(Me.OptionCheckFive)
        Me.SixthTabPage.Controls.Add(Me.SixthLabel)
        Me.SixthTabPage.Controls.Add(Me.SecondLookUp)
        Me.SixthTabPage.Controls.Add(Me.FifteenthButton)
        Me.SixthTabPage.Controls.Add(Me.ThirdTextBox)
        Me.SixthTabPage.Controls.Add(Me.SeventhLabel)
        Me.SixthTabPage.Controls.Add(Me.SixteenthButton)
        Me.SixthTabPage.Controls.Add(Me.SeventeenthButton)
        Me.SixthTabPage.Controls.Add(Me.FourthTextBox)
        Me.SixthTabPage.Controls.Add(Me.EighthLabel)
        Me.SixthTabPage.ImageOptions.Image = ImageResources.GetBitmap084()
        Me.SixthTabPage.Name = "SixthTabPage"
        Me.SixthTabPage.Size = New System.Drawing.Size(663, 566)
        Me.SixthTabPage.Text = "Web.Config"
        '
        'EighteenthButton
        '
        Me.EighteenthButton.ImageOptions.Image = ImageResources.GetBitmap22()
        Me.EighteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EighteenthButton.Location = New System.Drawing.Point(486, 97)
        Me.EighteenthButton.Name = "EighteenthButton"
        Me.EighteenthButton.Size = New System.Drawing.Size(149, 30)
        ToolTipTitleItem10.Text = "Va dichiarata sul Documento"
        ToolTipItem9.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.EighteenthButton.SuperTip = SuperToolTip9
        Me.EighteenthButton.TabIndex = 582
        Me.EighteenthButton.TabStop = False
        Me.EighteenthButton.Text = ""
        '
        'FifthMemo
        '
        Me.FifthMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FifthMemo.Location = New System.Drawing.Point(3, 133)
        Me.FifthMemo.Name = "FifthMemo"
        Me.FifthMemo.Size = New System.Drawing.Size(651, 430)
        Me.FifthMemo.TabIndex = 581
        '
        'NinthLabel
        '
        Me.NinthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NinthLabel.Location = New System.Drawing.Point(5, 110)
        Me.NinthLabel.Name = "NinthLabel"
        Me.NinthLabel.Size = New System.Drawing.Size(72, 13)
        Me.NinthLabel.TabIndex = 580
        Me.NinthLabel.Text = "Grandezza Logo"
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TenthLabel.Location = New System.Drawing.Point(5, 84)
        Me.TenthLabel.Name = "TenthLabel"
        Me.TenthLabel.Size = New System.Drawing.Size(106, 13)
        Me.TenthLabel.TabIndex = 579
        Me.TenthLabel.Text = "Translate Description"
        '
        'FifthTextBox
        '
        Me.FifthTextBox.Location = New System.Drawing.Point(117, 107)
        Me.FifthTextBox.Name = "Grandezza Logo"
        Me.FifthTextBox.Size = New System.Drawing.Size(197, 20)
        Me.FifthTextBox.TabIndex = 578
        '
        'SixthTextBox
        '
        Me.SixthTextBox.Location = New System.Drawing.Point(117, 81)
        Me.SixthTextBox.Name = "Translate Description"
        Me.SixthTextBox.Size = New System.Drawing.Size(197, 20)
        Me.SixthTextBox.TabIndex = 577
        '
        'OptionCheckFive
        '
        Me.OptionCheckFive.Location = New System.Drawing.Point(215, 55)
        Me.OptionCheckFive.Name = "OptionCheckFive"
        Me.OptionCheckFive.Properties.Caption = "Logo to Pdf ?"
        Me.OptionCheckFive.Size = New System.Drawing.Size(103, 20)
        ToolTipTitleItem11.Text = "Va dichiarata sul Documento"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.OptionCheckFive.SuperTip = SuperToolTip10
        Me.OptionCheckFive.TabIndex = 576
        '
        'SixthLabel
        '
        Me.SixthLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SixthLabel.Appearance.Options.UseForeColor = True
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SixthLabel.Location = New System.Drawing.Point(5, 58)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(42, 13)
        Me.SixthLabel.TabIndex = 575
        Me.SixthLabel.Text = "Logo Fe "
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(91, 55)
        Me.SecondLookUp.Name = "SecondLookUp"
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem12.Text = "Va dichiarata sul Documento"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Canali Diversi scelti da tabella Canali"
        SuperToolTip11.Items.Add(ToolTipTitleItem12)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.SecondLookUp.SuperTip = SuperToolTip11
        Me.SecondLookUp.TabIndex = 574
        '
        'FifteenthButton
        '
        Me.FifteenthButton.Location = New System.Drawing.Point(612, 29)
        Me.FifteenthButton.Name = "FifteenthButton"
        Me.FifteenthButton.Size = New System.Drawing.Size(23, 19)
        Me.FifteenthButton.TabIndex = 573
        Me.FifteenthButton.TabStop = False
        Me.FifteenthButton.Text = ""
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.Location = New System.Drawing.Point(91, 29)
        Me.ThirdTextBox.Name = "ThirdTextBox"
        Me.ThirdTextBox.Size = New System.Drawing.Size(519, 20)
        Me.ThirdTextBox.TabIndex = 572
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SeventhLabel.Location = New System.Drawing.Point(5, 32)
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.SeventhLabel.Size = New System.Drawing.Size(67, 13)
        Me.SeventhLabel.TabIndex = 571
        Me.SeventhLabel.Text = ""
        '
        'SixteenthButton
        '
        Me.SixteenthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SixteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SixteenthButton.Appearance.Options.UseFont = True
        Me.SixteenthButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SixteenthButton.Location = New System.Drawing.Point(486, 55)
        Me.SixteenthButton.Name = "SixteenthButton"
        Me.SixteenthButton.Size = New System.Drawing.Size(149, 35)
        Me.SixteenthButton.TabIndex = 570
        Me.SixteenthButton.Text = ""
        '
        'SeventeenthButton
        '
        Me.SeventeenthButton.Location = New System.Drawing.Point(612, 3)
        Me.SeventeenthButton.Name = "SeventeenthButton"
        Me.SeventeenthButton.Size = New System.Drawing.Size(23, 19)
        Me.SeventeenthButton.TabIndex = 569
        Me.SeventeenthButton.TabStop = False
        Me.SeventeenthButton.Text = ""
        '
        'FourthTextBox
        '
        Me.FourthTextBox.Location = New System.Drawing.Point(91, 3)
        Me.FourthTextBox.Name = "FourthTextBox"
        Me.FourthTextBox.Size = New System.Drawing.Size(519, 20)
        Me.FourthTextBox.TabIndex = 568
        '
        'EighthLabel
        '
        Me.EighthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EighthLabel.Location = New System.Drawing.Point(5, 6)
        Me.EighthLabel.Name = "EighthLabel"
        Me.EighthLabel.Size = New System.Drawing.Size(71, 13)
        Me.EighthLabel.TabIndex = 567
        Me.EighthLabel.Text = "FileConfig.exe"
        '
        'FileOpenDialog
        '
        Me.FileOpenDialog.RestoreDirectory = True
        '
        'GetOpenButton
        '
        Me.GetOpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetOpenButton.ImageOptions.Image = ImageResources.LoadBitmap073()
        Me.GetOpenButton.Location = New System.Drawing.Point(539, 151)
        Me.GetOpenButton.Name = "GetOpenButton"
        Me.GetOpenButton.Size = New System.Drawing.Size(121, 28)
        Me.GetOpenButton.TabIndex = 632
        Me.GetOpenButton.TabStop = False
        Me.GetOpenButton.Text = "Aggiorna Riav."
        Me.GetOpenButton.ToolTip = "Aggiorna Riav."
        Me.GetOpenButton.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 594)
        Me.Controls.Add(Me.MainTabControl)
        Me.KeyPreview = True
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GESTIONE WEBSERVER E CONFIG.EXE"
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.FirstTabPage.PerformLayout()
        CType(Me.GetGroupLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.OptionCheckSix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheckFour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheckThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheckTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheckOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        Me.SecondTabPage.PerformLayout()
        CType(Me.FirstMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourthTabPage.ResumeLayout(False)
        Me.FourthTabPage.PerformLayout()
        CType(Me.FourthMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FifthTabPage.ResumeLayout(False)
        Me.FifthTabPage.PerformLayout()
        CType(Me.ThirdMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdTabPage.ResumeLayout(False)
        Me.ThirdTabPage.PerformLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SixthTabPage.ResumeLayout(False)
        Me.SixthTabPage.PerformLayout()
        CType(Me.FifthMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheckFive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
