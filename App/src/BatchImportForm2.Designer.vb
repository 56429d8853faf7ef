Partial Public NotInheritable Class BatchImportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchImportForm2))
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
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EleventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NinthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.MainLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.MainButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirtySecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirtyThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirtyFourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirtyFifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirtiethTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirtyFirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyEighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TwentySeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.TwentyFifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyFourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentySixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TwentyThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyFifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventeenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NineteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentiethLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NineteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyFirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TwentiethTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentySecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EleventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwelfthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EighthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NinthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyEighthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyNinthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentySixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyFirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentySecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwentyThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TwentyFourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SeventeenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EighteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TwelfthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.TwentySeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ListClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListFooterSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ListSortMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ListTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ListGrid = New DevExpress.XtraGrid.GridControl()
        Me.ListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ListRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ListPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RemarksLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarksEdit = New DevExpress.XtraEditors.TextEdit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.NinthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.SuspendLayout()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirtySecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirtyThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirtyFourthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirtyFifthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirtiethTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirtyFirstTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentySeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentyFifthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentyFourthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentyThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventeenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EighteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NineteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentiethTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EleventhTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EighthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdGroup.SuspendLayout()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentyEighthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentyNinthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentySixthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentyFirstTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwentySecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwelfthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        Me.ListTab.SuspendLayout()
        CType(Me.ListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListContextMenu.SuspendLayout()
        CType(Me.ListGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemarksEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.EleventhLabel)
        Me.MainGroup.Controls.Add(Me.NinthTextBox)
        Me.MainGroup.Controls.Add(Me.SecondLabel)
        Me.MainGroup.Controls.Add(Me.SecondTextBox)
        Me.MainGroup.Controls.Add(Me.MainLabel)
        Me.MainGroup.Controls.Add(Me.MainTextBox)
        Me.MainGroup.Controls.Add(Me.MainButton)
        Me.MainGroup.Location = New System.Drawing.Point(2, 0)
        Me.MainGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.MainGroup.Size = New System.Drawing.Size(571, 91)
        Me.MainGroup.TabIndex = 260
        Me.MainGroup.Text = CallerVerifier.GetString2(-1144204401)
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EleventhLabel.Location = New System.Drawing.Point(506, 63)
        Me.EleventhLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.EleventhLabel.Size = New System.Drawing.Size(40, 13)
        Me.EleventhLabel.TabIndex = 281
        Me.EleventhLabel.Text = CallerVerifier.GetString2(-1143564038)
        '
        'NinthTextBox
        '
        Me.NinthTextBox.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.NinthTextBox.Location = New System.Drawing.Point(442, 60)
        Me.NinthTextBox.Name = CallerVerifier.GetString2(-1143564083)
        Me.NinthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NinthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NinthTextBox.Properties.Appearance.Options.UseFont = True
        Me.NinthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.NinthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NinthTextBox.Size = New System.Drawing.Size(58, 20)
        Me.NinthTextBox.TabIndex = 280
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondLabel.Location = New System.Drawing.Point(15, 63)
        Me.SecondLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.SecondLabel.Size = New System.Drawing.Size(201, 13)
        Me.SecondLabel.TabIndex = 265
        Me.SecondLabel.Text = CallerVerifier.GetString2(-1143564067)
        '
        'SecondTextBox
        '
        Me.SecondTextBox.EditValue = CallerVerifier.GetString2(-1144028248)
        Me.SecondTextBox.Location = New System.Drawing.Point(222, 60)
        Me.SecondTextBox.Name = CallerVerifier.GetString2(-1143323445)
        Me.SecondTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondTextBox.Properties.Appearance.Options.UseFont = True
        Me.SecondTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondTextBox.Size = New System.Drawing.Size(28, 22)
        Me.SecondTextBox.TabIndex = 264
        '
        'MainLabel
        '
        Me.MainLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MainLabel.Location = New System.Drawing.Point(15, 37)
        Me.MainLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.MainLabel.Size = New System.Drawing.Size(92, 13)
        Me.MainLabel.TabIndex = 263
        Me.MainLabel.Text = CallerVerifier.GetString2(-1144788651)
        '
        'MainTextBox
        '
        Me.MainTextBox.Location = New System.Drawing.Point(113, 34)
        Me.MainTextBox.Name = CallerVerifier.GetString2(-1144163779)
        Me.MainTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainTextBox.Size = New System.Drawing.Size(387, 20)
        Me.MainTextBox.TabIndex = 27
        '
        'MainButton
        '
        Me.MainButton.Location = New System.Drawing.Point(500, 34)
        Me.MainButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.MainButton.Size = New System.Drawing.Size(23, 19)
        Me.MainButton.TabIndex = 28
        Me.MainButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'SecondGroup
        '
        Me.SecondGroup.Controls.Add(Me.RemarksLabel)
        Me.SecondGroup.Controls.Add(Me.RemarksEdit)
        Me.SecondGroup.Controls.Add(Me.FilterLabel)
        Me.SecondGroup.Controls.Add(Me.CaptionLabel)
        Me.SecondGroup.Controls.Add(Me.FilterEdit)
        Me.SecondGroup.Controls.Add(Me.ThirtySecondTextBox)
        Me.SecondGroup.Controls.Add(Me.ThirtyThirdTextBox)
        Me.SecondGroup.Controls.Add(Me.ThirtyFourthTextBox)
        Me.SecondGroup.Controls.Add(Me.ThirtyFifthTextBox)
        Me.SecondGroup.Controls.Add(Me.NameEdit)
        Me.SecondGroup.Controls.Add(Me.DetailEdit)
        Me.SecondGroup.Controls.Add(Me.PhoneEdit)
        Me.SecondGroup.Controls.Add(Me.EmailEdit)
        Me.SecondGroup.Controls.Add(Me.ThirtiethTextBox)
        Me.SecondGroup.Controls.Add(Me.ThirtyFirstTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentyEighthLabel)
        Me.SecondGroup.Controls.Add(Me.TwentySeventhTextBox)
        Me.SecondGroup.Controls.Add(Me.SecondCheckBox)
        Me.SecondGroup.Controls.Add(Me.TwentyFifthTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentyFourthTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentySixthLabel)
        Me.SecondGroup.Controls.Add(Me.TwentyThirdTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentyFifthLabel)
        Me.SecondGroup.Controls.Add(Me.SeventeenthTextBox)
        Me.SecondGroup.Controls.Add(Me.NineteenthLabel)
        Me.SecondGroup.Controls.Add(Me.EighteenthTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentiethLabel)
        Me.SecondGroup.Controls.Add(Me.NineteenthTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentyFirstLabel)
        Me.SecondGroup.Controls.Add(Me.TwentiethTextBox)
        Me.SecondGroup.Controls.Add(Me.TwentySecondLabel)
        Me.SecondGroup.Controls.Add(Me.TenthTextBox)
        Me.SecondGroup.Controls.Add(Me.EleventhTextBox)
        Me.SecondGroup.Controls.Add(Me.TwelfthLabel)
        Me.SecondGroup.Controls.Add(Me.ThirteenthLabel)
        Me.SecondGroup.Controls.Add(Me.SecondLookUp)
        Me.SecondGroup.Controls.Add(Me.ThirdLookUp)
        Me.SecondGroup.Controls.Add(Me.EighthTextBox)
        Me.SecondGroup.Controls.Add(Me.TenthLabel)
        Me.SecondGroup.Controls.Add(Me.SeventhTextBox)
        Me.SecondGroup.Controls.Add(Me.NinthLabel)
        Me.SecondGroup.Controls.Add(Me.SixthTextBox)
        Me.SecondGroup.Controls.Add(Me.SixthLabel)
        Me.SecondGroup.Controls.Add(Me.ThirdTextBox)
        Me.SecondGroup.Controls.Add(Me.ThirdLabel)
        Me.SecondGroup.Controls.Add(Me.FourthTextBox)
        Me.SecondGroup.Controls.Add(Me.FourthLabel)
        Me.SecondGroup.Controls.Add(Me.FifthTextBox)
        Me.SecondGroup.Controls.Add(Me.FifthLabel)
        Me.SecondGroup.Location = New System.Drawing.Point(6, 126)
        Me.SecondGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.SecondGroup.Size = New System.Drawing.Size(614, 253)
        Me.SecondGroup.TabIndex = 261
        Me.SecondGroup.Text = CallerVerifier.GetString2(-1143564180)
        '
        'FilterLabel
        '
        Me.FilterLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FilterLabel.Appearance.Options.UseForeColor = True
        Me.FilterLabel.Location = New System.Drawing.Point(112, 231)
        Me.FilterLabel.Name = CallerVerifier.GetString2(-1143564173)
        Me.FilterLabel.Size = New System.Drawing.Size(94, 13)
        Me.FilterLabel.TabIndex = 518
        Me.FilterLabel.Text = CallerVerifier.GetString2(-1143171362)
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CaptionLabel.Location = New System.Drawing.Point(308, 231)
        Me.CaptionLabel.Name = CallerVerifier.GetString2(-1144237137)
        Me.CaptionLabel.Size = New System.Drawing.Size(78, 13)
        Me.CaptionLabel.TabIndex = 320
        Me.CaptionLabel.Text = CallerVerifier.GetString2(-1143564217)
        '
        'FilterEdit
        '
        Me.FilterEdit.EditValue = CallerVerifier.GetString2(-1144136686)
        Me.FilterEdit.Location = New System.Drawing.Point(391, 226)
        Me.FilterEdit.Name = CallerVerifier.GetString2(-1143564250)
        Me.FilterEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FilterEdit.Properties.Appearance.Options.UseFont = True
        Me.FilterEdit.Properties.Appearance.Options.UseForeColor = True
        Me.FilterEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FilterEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FilterEdit.Size = New System.Drawing.Size(28, 22)
        Me.FilterEdit.TabIndex = 321
        '
        'ThirtySecondTextBox
        '
        Me.ThirtySecondTextBox.Location = New System.Drawing.Point(466, 200)
        Me.ThirtySecondTextBox.Name = CallerVerifier.GetString2(-1143564236)
        Me.ThirtySecondTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirtySecondTextBox.Size = New System.Drawing.Size(135, 20)
        Me.ThirtySecondTextBox.TabIndex = 309
        '
        'ThirtyThirdTextBox
        '
        Me.ThirtyThirdTextBox.Location = New System.Drawing.Point(426, 170)
        Me.ThirtyThirdTextBox.Name = CallerVerifier.GetString2(-1143564284)
        Me.ThirtyThirdTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirtyThirdTextBox.Size = New System.Drawing.Size(176, 20)
        Me.ThirtyThirdTextBox.TabIndex = 308
        '
        'ThirtyFourthTextBox
        '
        Me.ThirtyFourthTextBox.Location = New System.Drawing.Point(426, 144)
        Me.ThirtyFourthTextBox.Name = CallerVerifier.GetString2(-1143564265)
        Me.ThirtyFourthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirtyFourthTextBox.Size = New System.Drawing.Size(176, 20)
        Me.ThirtyFourthTextBox.TabIndex = 307
        '
        'ThirtyFifthTextBox
        '
        Me.ThirtyFifthTextBox.Location = New System.Drawing.Point(426, 116)
        Me.ThirtyFifthTextBox.Name = CallerVerifier.GetString2(-1143563808)
        Me.ThirtyFifthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirtyFifthTextBox.Size = New System.Drawing.Size(176, 20)
        Me.ThirtyFifthTextBox.TabIndex = 306
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(426, 88)
        Me.NameEdit.Name = CallerVerifier.GetString2(-1143563785)
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(176, 20)
        Me.NameEdit.TabIndex = 305
        '
        'DetailEdit
        '
        Me.DetailEdit.Location = New System.Drawing.Point(426, 62)
        Me.DetailEdit.Name = CallerVerifier.GetString2(-1143563814)
        Me.DetailEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailEdit.Size = New System.Drawing.Size(176, 20)
        Me.DetailEdit.TabIndex = 304
        '
        'PhoneEdit
        '
        Me.PhoneEdit.Location = New System.Drawing.Point(426, 34)
        Me.PhoneEdit.Name = CallerVerifier.GetString2(-1143563864)
        Me.PhoneEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PhoneEdit.Size = New System.Drawing.Size(176, 20)
        Me.PhoneEdit.TabIndex = 303
        '
        'EmailEdit
        '
        Me.EmailEdit.Location = New System.Drawing.Point(110, 200)
        Me.EmailEdit.Name = CallerVerifier.GetString2(-1143563843)
        Me.EmailEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EmailEdit.Size = New System.Drawing.Size(189, 20)
        Me.EmailEdit.TabIndex = 302
        '
        'ThirtiethTextBox
        '
        Me.ThirtiethTextBox.Location = New System.Drawing.Point(110, 116)
        Me.ThirtiethTextBox.Name = CallerVerifier.GetString2(-1143563896)
        Me.ThirtiethTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirtiethTextBox.Size = New System.Drawing.Size(189, 20)
        Me.ThirtiethTextBox.TabIndex = 301
        '
        'ThirtyFirstTextBox
        '
        Me.ThirtyFirstTextBox.Location = New System.Drawing.Point(110, 88)
        Me.ThirtyFirstTextBox.Name = CallerVerifier.GetString2(-1143563877)
        Me.ThirtyFirstTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirtyFirstTextBox.Size = New System.Drawing.Size(189, 20)
        Me.ThirtyFirstTextBox.TabIndex = 300
        '
        'TwentyEighthLabel
        '
        Me.TwentyEighthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyEighthLabel.Appearance.Options.UseFont = True
        Me.TwentyEighthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentyEighthLabel.Location = New System.Drawing.Point(264, 35)
        Me.TwentyEighthLabel.Name = CallerVerifier.GetString2(-1144232071)
        Me.TwentyEighthLabel.Size = New System.Drawing.Size(30, 13)
        Me.TwentyEighthLabel.TabIndex = 299
        Me.TwentyEighthLabel.Text = CallerVerifier.GetString2(-1143171430)
        '
        'TwentySeventhTextBox
        '
        Me.TwentySeventhTextBox.EditValue = CallerVerifier.GetString2(-1144110061)
        Me.TwentySeventhTextBox.Location = New System.Drawing.Point(230, 32)
        Me.TwentySeventhTextBox.Name = CallerVerifier.GetString2(-1143171479)
        Me.TwentySeventhTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentySeventhTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentySeventhTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TwentySeventhTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwentySeventhTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TwentySeventhTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwentySeventhTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwentySeventhTextBox.Size = New System.Drawing.Size(28, 22)
        Me.TwentySeventhTextBox.TabIndex = 298
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.Location = New System.Drawing.Point(110, 30)
        Me.SecondCheckBox.Name = CallerVerifier.GetString2(-1143171483)
        Me.SecondCheckBox.Properties.Caption = CallerVerifier.GetString2(-1144901883)
        Me.SecondCheckBox.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SecondCheckBox.SuperTip = SuperToolTip1
        Me.SecondCheckBox.TabIndex = 292
        '
        'TwentyFifthTextBox
        '
        Me.TwentyFifthTextBox.Location = New System.Drawing.Point(110, 60)
        Me.TwentyFifthTextBox.Name = CallerVerifier.GetString2(-1143563928)
        Me.TwentyFifthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentyFifthTextBox.Size = New System.Drawing.Size(189, 20)
        Me.TwentyFifthTextBox.TabIndex = 282
        '
        'TwentyFourthTextBox
        '
        Me.TwentyFourthTextBox.EditValue = CallerVerifier.GetString2(-1144186161)
        Me.TwentyFourthTextBox.Location = New System.Drawing.Point(392, 114)
        Me.TwentyFourthTextBox.Name = CallerVerifier.GetString2(-1143563919)
        Me.TwentyFourthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentyFourthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyFourthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TwentyFourthTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwentyFourthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TwentyFourthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwentyFourthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwentyFourthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.TwentyFourthTextBox.TabIndex = 297
        '
        'TwentySixthLabel
        '
        Me.TwentySixthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentySixthLabel.Appearance.Options.UseFont = True
        Me.TwentySixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentySixthLabel.Location = New System.Drawing.Point(309, 117)
        Me.TwentySixthLabel.Name = CallerVerifier.GetString2(-1144234108)
        Me.TwentySixthLabel.Size = New System.Drawing.Size(79, 13)
        Me.TwentySixthLabel.TabIndex = 296
        Me.TwentySixthLabel.Text = CallerVerifier.GetString2(-1144333101)
        '
        'TwentyThirdTextBox
        '
        Me.TwentyThirdTextBox.EditValue = CallerVerifier.GetString2(-1144033945)
        Me.TwentyThirdTextBox.Location = New System.Drawing.Point(391, 200)
        Me.TwentyThirdTextBox.Name = CallerVerifier.GetString2(-1143563968)
        Me.TwentyThirdTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentyThirdTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyThirdTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TwentyThirdTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwentyThirdTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TwentyThirdTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwentyThirdTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwentyThirdTextBox.Size = New System.Drawing.Size(69, 22)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143563952)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TwentyThirdTextBox.SuperTip = SuperToolTip2
        Me.TwentyThirdTextBox.TabIndex = 295
        '
        'TwentyFifthLabel
        '
        Me.TwentyFifthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyFifthLabel.Appearance.Options.UseFont = True
        Me.TwentyFifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentyFifthLabel.Location = New System.Drawing.Point(308, 203)
        Me.TwentyFifthLabel.Name = CallerVerifier.GetString2(-1144250186)
        Me.TwentyFifthLabel.Size = New System.Drawing.Size(32, 13)
        Me.TwentyFifthLabel.TabIndex = 294
        Me.TwentyFifthLabel.Text = CallerVerifier.GetString2(-1144211503)
        '
        'SeventeenthTextBox
        '
        Me.SeventeenthTextBox.EditValue = CallerVerifier.GetString2(-1144033944)
        Me.SeventeenthTextBox.Location = New System.Drawing.Point(392, 86)
        Me.SeventeenthTextBox.Name = CallerVerifier.GetString2(-1143563625)
        Me.SeventeenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SeventeenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventeenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SeventeenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.SeventeenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.SeventeenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SeventeenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SeventeenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.SeventeenthTextBox.TabIndex = 293
        '
        'NineteenthLabel
        '
        Me.NineteenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NineteenthLabel.Appearance.Options.UseFont = True
        Me.NineteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NineteenthLabel.Location = New System.Drawing.Point(309, 89)
        Me.NineteenthLabel.Name = CallerVerifier.GetString2(-1144249862)
        Me.NineteenthLabel.Size = New System.Drawing.Size(31, 13)
        Me.NineteenthLabel.TabIndex = 292
        Me.NineteenthLabel.Text = CallerVerifier.GetString2(-1144184595)
        '
        'EighteenthTextBox
        '
        Me.EighteenthTextBox.EditValue = CallerVerifier.GetString2(-1144245441)
        Me.EighteenthTextBox.Location = New System.Drawing.Point(392, 60)
        Me.EighteenthTextBox.Name = CallerVerifier.GetString2(-1143563654)
        Me.EighteenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EighteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EighteenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.EighteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.EighteenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.EighteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.EighteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EighteenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.EighteenthTextBox.TabIndex = 291
        '
        'TwentiethLabel
        '
        Me.TwentiethLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentiethLabel.Appearance.Options.UseFont = True
        Me.TwentiethLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentiethLabel.Location = New System.Drawing.Point(309, 63)
        Me.TwentiethLabel.Name = CallerVerifier.GetString2(-1144226709)
        Me.TwentiethLabel.Size = New System.Drawing.Size(68, 13)
        Me.TwentiethLabel.TabIndex = 290
        Me.TwentiethLabel.Text = CallerVerifier.GetString2(-1144333201)
        '
        'NineteenthTextBox
        '
        Me.NineteenthTextBox.EditValue = CallerVerifier.GetString2(-1144033397)
        Me.NineteenthTextBox.Location = New System.Drawing.Point(392, 32)
        Me.NineteenthTextBox.Name = CallerVerifier.GetString2(-1143563704)
        Me.NineteenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NineteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NineteenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NineteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.NineteenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.NineteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.NineteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NineteenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.NineteenthTextBox.TabIndex = 289
        '
        'TwentyFirstLabel
        '
        Me.TwentyFirstLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyFirstLabel.Appearance.Options.UseFont = True
        Me.TwentyFirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentyFirstLabel.Location = New System.Drawing.Point(309, 35)
        Me.TwentyFirstLabel.Name = CallerVerifier.GetString2(-1144229393)
        Me.TwentyFirstLabel.Size = New System.Drawing.Size(54, 13)
        Me.TwentyFirstLabel.TabIndex = 288
        Me.TwentyFirstLabel.Text = CallerVerifier.GetString2(-1144333279)
        '
        'TwentiethTextBox
        '
        Me.TwentiethTextBox.EditValue = CallerVerifier.GetString2(-1143074931)
        Me.TwentiethTextBox.Location = New System.Drawing.Point(392, 170)
        Me.TwentiethTextBox.Name = CallerVerifier.GetString2(-1143563683)
        Me.TwentiethTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentiethTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentiethTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TwentiethTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwentiethTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TwentiethTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwentiethTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwentiethTextBox.Size = New System.Drawing.Size(28, 22)
        Me.TwentiethTextBox.TabIndex = 287
        '
        'TwentySecondLabel
        '
        Me.TwentySecondLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentySecondLabel.Appearance.Options.UseFont = True
        Me.TwentySecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentySecondLabel.Location = New System.Drawing.Point(309, 173)
        Me.TwentySecondLabel.Name = CallerVerifier.GetString2(-1144226502)
        Me.TwentySecondLabel.Size = New System.Drawing.Size(22, 13)
        Me.TwentySecondLabel.TabIndex = 286
        Me.TwentySecondLabel.Text = CallerVerifier.GetString2(-1144328739)
        '
        'TenthTextBox
        '
        Me.TenthTextBox.EditValue = CallerVerifier.GetString2(-1144110061)
        Me.TenthTextBox.Location = New System.Drawing.Point(75, 142)
        Me.TenthTextBox.Name = CallerVerifier.GetString2(-1143563736)
        Me.TenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.TenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.TenthTextBox.TabIndex = 285
        '
        'EleventhTextBox
        '
        Me.EleventhTextBox.EditValue = CallerVerifier.GetString2(-1144033957)
        Me.EleventhTextBox.Location = New System.Drawing.Point(75, 170)
        Me.EleventhTextBox.Name = CallerVerifier.GetString2(-1143563717)
        Me.EleventhTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EleventhTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EleventhTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.EleventhTextBox.Properties.Appearance.Options.UseFont = True
        Me.EleventhTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.EleventhTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.EleventhTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EleventhTextBox.Size = New System.Drawing.Size(28, 22)
        Me.EleventhTextBox.TabIndex = 284
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.TwelfthLabel.Appearance.Options.UseFont = True
        Me.TwelfthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwelfthLabel.Location = New System.Drawing.Point(6, 173)
        Me.TwelfthLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.TwelfthLabel.Size = New System.Drawing.Size(61, 13)
        Me.TwelfthLabel.TabIndex = 282
        Me.TwelfthLabel.Text = CallerVerifier.GetString2(-1144118279)
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirteenthLabel.Appearance.Options.UseFont = True
        Me.ThirteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirteenthLabel.Location = New System.Drawing.Point(6, 145)
        Me.ThirteenthLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.ThirteenthLabel.Size = New System.Drawing.Size(29, 13)
        Me.ThirteenthLabel.TabIndex = 283
        Me.ThirteenthLabel.Text = CallerVerifier.GetString2(-1144328330)
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(110, 144)
        Me.SecondLookUp.Name = CallerVerifier.GetString2(-1144339634)
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 9
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Size = New System.Drawing.Size(188, 20)
        Me.SecondLookUp.TabIndex = 280
        '
        'ThirdLookUp
        '
        Me.ThirdLookUp.Location = New System.Drawing.Point(110, 172)
        Me.ThirdLookUp.Name = CallerVerifier.GetString2(-1144339952)
        Me.ThirdLookUp.Properties.BestFitRowCount = 100
        Me.ThirdLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookUp.Properties.DropDownRows = 9
        Me.ThirdLookUp.Properties.NullText = ""
        Me.ThirdLookUp.Properties.ValidateOnEnterKey = True
        Me.ThirdLookUp.Size = New System.Drawing.Size(188, 20)
        Me.ThirdLookUp.TabIndex = 281
        '
        'EighthTextBox
        '
        Me.EighthTextBox.EditValue = CallerVerifier.GetString2(-1144033904)
        Me.EighthTextBox.Location = New System.Drawing.Point(75, 198)
        Me.EighthTextBox.Name = CallerVerifier.GetString2(-1143563767)
        Me.EighthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EighthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EighthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.EighthTextBox.Properties.Appearance.Options.UseFont = True
        Me.EighthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.EighthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.EighthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EighthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.EighthTextBox.TabIndex = 279
        '
        'TenthLabel
        '
        Me.TenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TenthLabel.Appearance.Options.UseFont = True
        Me.TenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TenthLabel.Location = New System.Drawing.Point(6, 201)
        Me.TenthLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.TenthLabel.Size = New System.Drawing.Size(21, 13)
        Me.TenthLabel.TabIndex = 278
        Me.TenthLabel.Text = CallerVerifier.GetString2(-1144328669)
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.EditValue = CallerVerifier.GetString2(-1144186170)
        Me.SeventhTextBox.Location = New System.Drawing.Point(392, 142)
        Me.SeventhTextBox.Name = CallerVerifier.GetString2(-1143563772)
        Me.SeventhTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SeventhTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventhTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SeventhTextBox.Properties.Appearance.Options.UseFont = True
        Me.SeventhTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.SeventhTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SeventhTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SeventhTextBox.Size = New System.Drawing.Size(28, 22)
        Me.SeventhTextBox.TabIndex = 277
        '
        'NinthLabel
        '
        Me.NinthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NinthLabel.Appearance.Options.UseFont = True
        Me.NinthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NinthLabel.Location = New System.Drawing.Point(309, 145)
        Me.NinthLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.NinthLabel.Size = New System.Drawing.Size(24, 13)
        Me.NinthLabel.TabIndex = 276
        Me.NinthLabel.Text = CallerVerifier.GetString2(-1144181396)
        '
        'SixthTextBox
        '
        Me.SixthTextBox.EditValue = CallerVerifier.GetString2(-1144033896)
        Me.SixthTextBox.Location = New System.Drawing.Point(75, 114)
        Me.SixthTextBox.Name = CallerVerifier.GetString2(-1143563755)
        Me.SixthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SixthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SixthTextBox.Properties.Appearance.Options.UseFont = True
        Me.SixthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.SixthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SixthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SixthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.SixthTextBox.TabIndex = 271
        '
        'SixthLabel
        '
        Me.SixthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixthLabel.Appearance.Options.UseFont = True
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixthLabel.Location = New System.Drawing.Point(6, 117)
        Me.SixthLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.SixthLabel.Size = New System.Drawing.Size(23, 13)
        Me.SixthLabel.TabIndex = 270
        Me.SixthLabel.Text = CallerVerifier.GetString2(-1144106143)
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.EditValue = CallerVerifier.GetString2(-1144116718)
        Me.ThirdTextBox.Location = New System.Drawing.Point(75, 86)
        Me.ThirdTextBox.Name = CallerVerifier.GetString2(-1143563296)
        Me.ThirdTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirdTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirdTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ThirdTextBox.Properties.Appearance.Options.UseFont = True
        Me.ThirdTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.ThirdTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirdTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ThirdTextBox.Size = New System.Drawing.Size(28, 22)
        Me.ThirdTextBox.TabIndex = 269
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirdLabel.Appearance.Options.UseFont = True
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdLabel.Location = New System.Drawing.Point(6, 89)
        Me.ThirdLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.ThirdLabel.Size = New System.Drawing.Size(56, 13)
        Me.ThirdLabel.TabIndex = 268
        Me.ThirdLabel.Text = CallerVerifier.GetString2(-1144333438)
        '
        'FourthTextBox
        '
        Me.FourthTextBox.EditValue = CallerVerifier.GetString2(-1144118448)
        Me.FourthTextBox.Location = New System.Drawing.Point(75, 58)
        Me.FourthTextBox.Name = CallerVerifier.GetString2(-1143563275)
        Me.FourthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FourthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FourthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FourthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.FourthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FourthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FourthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.FourthTextBox.TabIndex = 267
        '
        'FourthLabel
        '
        Me.FourthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourthLabel.Appearance.Options.UseFont = True
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourthLabel.Location = New System.Drawing.Point(6, 61)
        Me.FourthLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.FourthLabel.Size = New System.Drawing.Size(53, 13)
        Me.FourthLabel.TabIndex = 266
        Me.FourthLabel.Text = CallerVerifier.GetString2(-1144105735)
        '
        'FifthTextBox
        '
        Me.FifthTextBox.EditValue = CallerVerifier.GetString2(-1144101506)
        Me.FifthTextBox.Location = New System.Drawing.Point(75, 30)
        Me.FifthTextBox.Name = CallerVerifier.GetString2(-1143563298)
        Me.FifthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FifthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FifthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FifthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.FifthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FifthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FifthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.FifthTextBox.TabIndex = 265
        '
        'FifthLabel
        '
        Me.FifthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.FifthLabel.Appearance.Options.UseFont = True
        Me.FifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifthLabel.Location = New System.Drawing.Point(6, 33)
        Me.FifthLabel.Name = CallerVerifier.GetString2(-1144240390)
        Me.FifthLabel.Size = New System.Drawing.Size(47, 13)
        Me.FifthLabel.TabIndex = 65
        Me.FifthLabel.Text = CallerVerifier.GetString2(-1144246835)
        '
        'MainLookUp
        '
        Me.MainLookUp.Location = New System.Drawing.Point(118, 97)
        Me.MainLookUp.Name = CallerVerifier.GetString2(-1144293758)
        Me.MainLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MainLookUp.Properties.NullText = ""
        Me.MainLookUp.Size = New System.Drawing.Size(124, 20)
        Me.MainLookUp.TabIndex = 272
        Me.MainLookUp.ToolTip = CallerVerifier.GetString2(-1142982815)
        '
        'SeventhLabel
        '
        Me.SeventhLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SeventhLabel.Appearance.Options.UseFont = True
        Me.SeventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeventhLabel.Location = New System.Drawing.Point(12, 100)
        Me.SeventhLabel.Name = CallerVerifier.GetString2(-1144238095)
        Me.SeventhLabel.Size = New System.Drawing.Size(88, 13)
        Me.SeventhLabel.TabIndex = 275
        Me.SeventhLabel.Text = CallerVerifier.GetString2(-1144909747)
        '
        'EighthLabel
        '
        Me.EighthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.EighthLabel.Appearance.Options.UseFont = True
        Me.EighthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EighthLabel.Location = New System.Drawing.Point(270, 100)
        Me.EighthLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.EighthLabel.Size = New System.Drawing.Size(101, 13)
        Me.EighthLabel.TabIndex = 274
        Me.EighthLabel.Text = CallerVerifier.GetString2(-1144232910)
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(376, 97)
        Me.StartDate.Name = CallerVerifier.GetString2(-1144232891)
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 273
        Me.StartDate.TabStop = False
        '
        'SecondButton
        '
        Me.SecondButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondButton.Appearance.Options.UseFont = True
        Me.SecondButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SecondButton.Location = New System.Drawing.Point(111, 413)
        Me.SecondButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.SecondButton.Size = New System.Drawing.Size(96, 28)
        Me.SecondButton.TabIndex = 262
        Me.SecondButton.Text = CallerVerifier.GetString2(-1144465910)
        '
        'ThirdButton
        '
        Me.ThirdButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ThirdButton.Location = New System.Drawing.Point(6, 413)
        Me.ThirdButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.ThirdButton.Size = New System.Drawing.Size(99, 28)
        Me.ThirdButton.TabIndex = 286
        Me.ThirdButton.Text = CallerVerifier.GetString2(-1144368563)
        '
        'ThirdGroup
        '
        Me.ThirdGroup.Controls.Add(Me.NoteEdit)
        Me.ThirdGroup.Controls.Add(Me.ExtraEdit)
        Me.ThirdGroup.Controls.Add(Me.ReferenceEdit)
        Me.ThirdGroup.Controls.Add(Me.TwentyEighthTextBox)
        Me.ThirdGroup.Controls.Add(Me.TwentyNinthTextBox)
        Me.ThirdGroup.Controls.Add(Me.TwentySixthTextBox)
        Me.ThirdGroup.Controls.Add(Me.TwentyFirstTextBox)
        Me.ThirdGroup.Controls.Add(Me.TwentySecondTextBox)
        Me.ThirdGroup.Controls.Add(Me.TwentyThirdLabel)
        Me.ThirdGroup.Controls.Add(Me.TwentyFourthLabel)
        Me.ThirdGroup.Controls.Add(Me.ThirteenthTextBox)
        Me.ThirdGroup.Controls.Add(Me.FifteenthLabel)
        Me.ThirdGroup.Controls.Add(Me.FourteenthTextBox)
        Me.ThirdGroup.Controls.Add(Me.SixteenthLabel)
        Me.ThirdGroup.Controls.Add(Me.FifteenthTextBox)
        Me.ThirdGroup.Controls.Add(Me.SeventeenthLabel)
        Me.ThirdGroup.Controls.Add(Me.SixteenthTextBox)
        Me.ThirdGroup.Controls.Add(Me.EighteenthLabel)
        Me.ThirdGroup.Controls.Add(Me.TwelfthTextBox)
        Me.ThirdGroup.Controls.Add(Me.FourteenthLabel)
        Me.ThirdGroup.Location = New System.Drawing.Point(648, 126)
        Me.ThirdGroup.Name = CallerVerifier.GetString2(-1142981692)
        Me.ThirdGroup.Size = New System.Drawing.Size(201, 231)
        Me.ThirdGroup.TabIndex = 287
        Me.ThirdGroup.Text = CallerVerifier.GetString2(-1143563347)
        '
        'NoteEdit
        '
        Me.NoteEdit.Location = New System.Drawing.Point(121, 196)
        Me.NoteEdit.Name = CallerVerifier.GetString2(-1143563362)
        Me.NoteEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NoteEdit.Size = New System.Drawing.Size(69, 20)
        Me.NoteEdit.TabIndex = 303
        '
        'ExtraEdit
        '
        Me.ExtraEdit.Location = New System.Drawing.Point(121, 170)
        Me.ExtraEdit.Name = CallerVerifier.GetString2(-1143563422)
        Me.ExtraEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ExtraEdit.Size = New System.Drawing.Size(69, 20)
        Me.ExtraEdit.TabIndex = 302
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Location = New System.Drawing.Point(121, 142)
        Me.ReferenceEdit.Name = CallerVerifier.GetString2(-1143563406)
        Me.ReferenceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceEdit.Size = New System.Drawing.Size(69, 20)
        Me.ReferenceEdit.TabIndex = 301
        '
        'TwentyEighthTextBox
        '
        Me.TwentyEighthTextBox.Location = New System.Drawing.Point(121, 112)
        Me.TwentyEighthTextBox.Name = CallerVerifier.GetString2(-1143563455)
        Me.TwentyEighthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentyEighthTextBox.Size = New System.Drawing.Size(69, 20)
        Me.TwentyEighthTextBox.TabIndex = 300
        '
        'TwentyNinthTextBox
        '
        Me.TwentyNinthTextBox.Location = New System.Drawing.Point(121, 84)
        Me.TwentyNinthTextBox.Name = CallerVerifier.GetString2(-1143563437)
        Me.TwentyNinthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentyNinthTextBox.Size = New System.Drawing.Size(69, 20)
        Me.TwentyNinthTextBox.TabIndex = 299
        '
        'TwentySixthTextBox
        '
        Me.TwentySixthTextBox.Location = New System.Drawing.Point(121, 58)
        Me.TwentySixthTextBox.Name = CallerVerifier.GetString2(-1143563486)
        Me.TwentySixthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentySixthTextBox.Size = New System.Drawing.Size(69, 20)
        Me.TwentySixthTextBox.TabIndex = 298
        '
        'TwentyFirstTextBox
        '
        Me.TwentyFirstTextBox.EditValue = CallerVerifier.GetString2(-1143075320)
        Me.TwentyFirstTextBox.Location = New System.Drawing.Point(87, 84)
        Me.TwentyFirstTextBox.Name = CallerVerifier.GetString2(-1143563471)
        Me.TwentyFirstTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentyFirstTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyFirstTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TwentyFirstTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwentyFirstTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TwentyFirstTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwentyFirstTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwentyFirstTextBox.Size = New System.Drawing.Size(28, 22)
        Me.TwentyFirstTextBox.TabIndex = 289
        '
        'TwentySecondTextBox
        '
        Me.TwentySecondTextBox.EditValue = CallerVerifier.GetString2(-1143074940)
        Me.TwentySecondTextBox.Location = New System.Drawing.Point(87, 112)
        Me.TwentySecondTextBox.Name = CallerVerifier.GetString2(-1143563520)
        Me.TwentySecondTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwentySecondTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentySecondTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TwentySecondTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwentySecondTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.TwentySecondTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwentySecondTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwentySecondTextBox.Size = New System.Drawing.Size(28, 22)
        Me.TwentySecondTextBox.TabIndex = 288
        '
        'TwentyThirdLabel
        '
        Me.TwentyThirdLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyThirdLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TwentyThirdLabel.Appearance.Options.UseFont = True
        Me.TwentyThirdLabel.Appearance.Options.UseForeColor = True
        Me.TwentyThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentyThirdLabel.Location = New System.Drawing.Point(13, 115)
        Me.TwentyThirdLabel.Name = CallerVerifier.GetString2(-1144250334)
        Me.TwentyThirdLabel.Size = New System.Drawing.Size(29, 13)
        Me.TwentyThirdLabel.TabIndex = 286
        Me.TwentyThirdLabel.Text = CallerVerifier.GetString2(-1144118350)
        '
        'TwentyFourthLabel
        '
        Me.TwentyFourthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwentyFourthLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TwentyFourthLabel.Appearance.Options.UseFont = True
        Me.TwentyFourthLabel.Appearance.Options.UseForeColor = True
        Me.TwentyFourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentyFourthLabel.Location = New System.Drawing.Point(13, 87)
        Me.TwentyFourthLabel.Name = CallerVerifier.GetString2(-1144240917)
        Me.TwentyFourthLabel.Size = New System.Drawing.Size(44, 13)
        Me.TwentyFourthLabel.TabIndex = 287
        Me.TwentyFourthLabel.Text = CallerVerifier.GetString2(-1144234784)
        '
        'ThirteenthTextBox
        '
        Me.ThirteenthTextBox.EditValue = CallerVerifier.GetString2(-1143064343)
        Me.ThirteenthTextBox.Location = New System.Drawing.Point(87, 168)
        Me.ThirteenthTextBox.Name = CallerVerifier.GetString2(-1143563502)
        Me.ThirteenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirteenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ThirteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.ThirteenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.ThirteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ThirteenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.ThirteenthTextBox.TabIndex = 275
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifteenthLabel.Appearance.Options.UseFont = True
        Me.FifteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifteenthLabel.Location = New System.Drawing.Point(13, 171)
        Me.FifteenthLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.FifteenthLabel.Size = New System.Drawing.Size(51, 13)
        Me.FifteenthLabel.TabIndex = 274
        Me.FifteenthLabel.Text = CallerVerifier.GetString2(-1144328533)
        '
        'FourteenthTextBox
        '
        Me.FourteenthTextBox.EditValue = CallerVerifier.GetString2(-1143064413)
        Me.FourteenthTextBox.Location = New System.Drawing.Point(87, 196)
        Me.FourteenthTextBox.Name = CallerVerifier.GetString2(-1143563038)
        Me.FourteenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FourteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourteenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FourteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FourteenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.FourteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FourteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FourteenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.FourteenthTextBox.TabIndex = 273
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixteenthLabel.Appearance.Options.UseFont = True
        Me.SixteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixteenthLabel.Location = New System.Drawing.Point(13, 199)
        Me.SixteenthLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.SixteenthLabel.Size = New System.Drawing.Size(52, 13)
        Me.SixteenthLabel.TabIndex = 272
        Me.SixteenthLabel.Text = CallerVerifier.GetString2(-1144672855)
        '
        'FifteenthTextBox
        '
        Me.FifteenthTextBox.EditValue = CallerVerifier.GetString2(-1143064775)
        Me.FifteenthTextBox.Location = New System.Drawing.Point(87, 140)
        Me.FifteenthTextBox.Name = CallerVerifier.GetString2(-1143563018)
        Me.FifteenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FifteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifteenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FifteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FifteenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.FifteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FifteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FifteenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.FifteenthTextBox.TabIndex = 271
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventeenthLabel.Appearance.Options.UseFont = True
        Me.SeventeenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeventeenthLabel.Location = New System.Drawing.Point(13, 143)
        Me.SeventeenthLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.SeventeenthLabel.Size = New System.Drawing.Size(64, 13)
        Me.SeventeenthLabel.TabIndex = 270
        Me.SeventeenthLabel.Text = CallerVerifier.GetString2(-1144168463)
        '
        'SixteenthTextBox
        '
        Me.SixteenthTextBox.EditValue = CallerVerifier.GetString2(-1143075279)
        Me.SixteenthTextBox.Location = New System.Drawing.Point(87, 58)
        Me.SixteenthTextBox.Name = CallerVerifier.GetString2(-1143563067)
        Me.SixteenthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SixteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixteenthTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SixteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.SixteenthTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.SixteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SixteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SixteenthTextBox.Size = New System.Drawing.Size(28, 22)
        Me.SixteenthTextBox.TabIndex = 269
        '
        'EighteenthLabel
        '
        Me.EighteenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.EighteenthLabel.Appearance.Options.UseFont = True
        Me.EighteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EighteenthLabel.Location = New System.Drawing.Point(13, 61)
        Me.EighteenthLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.EighteenthLabel.Size = New System.Drawing.Size(59, 13)
        Me.EighteenthLabel.TabIndex = 268
        Me.EighteenthLabel.Text = CallerVerifier.GetString2(-1144118336)
        '
        'TwelfthTextBox
        '
        Me.TwelfthTextBox.EditValue = CallerVerifier.GetString2(-1142981220)
        Me.TwelfthTextBox.Location = New System.Drawing.Point(87, 30)
        Me.TwelfthTextBox.Name = CallerVerifier.GetString2(-1144123753)
        Me.TwelfthTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TwelfthTextBox.Size = New System.Drawing.Size(103, 20)
        Me.TwelfthTextBox.TabIndex = 67
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourteenthLabel.Appearance.Options.UseFont = True
        Me.FourteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourteenthLabel.Location = New System.Drawing.Point(13, 33)
        Me.FourteenthLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.FourteenthLabel.Size = New System.Drawing.Size(61, 13)
        Me.FourteenthLabel.TabIndex = 66
        Me.FourteenthLabel.Text = CallerVerifier.GetString2(-1144246832)
        '
        'MainCheckBox
        '
        Me.MainCheckBox.EditValue = True
        Me.MainCheckBox.Location = New System.Drawing.Point(626, 123)
        Me.MainCheckBox.Name = CallerVerifier.GetString2(-1143563052)
        Me.MainCheckBox.Properties.Caption = ""
        Me.MainCheckBox.Size = New System.Drawing.Size(16, 20)
        Me.MainCheckBox.TabIndex = 288
        '
        'FourthButton
        '
        Me.FourthButton.ImageOptions.Image = ImageResources.GetBitmap0542()
        Me.FourthButton.Location = New System.Drawing.Point(6, 382)
        Me.FourthButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.FourthButton.Size = New System.Drawing.Size(99, 28)
        Me.FourthButton.TabIndex = 289
        Me.FourthButton.Text = CallerVerifier.GetString2(-1143563079)
        '
        'FifthButton
        '
        Me.FifthButton.ImageOptions.Image = ImageResources.GetBitmap732()
        Me.FifthButton.Location = New System.Drawing.Point(111, 382)
        Me.FifthButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.FifthButton.Size = New System.Drawing.Size(96, 28)
        Me.FifthButton.TabIndex = 290
        Me.FifthButton.Text = CallerVerifier.GetString2(-1143563130)
        '
        'MainProgressBar
        '
        Me.MainProgressBar.Location = New System.Drawing.Point(314, 413)
        Me.MainProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.MainProgressBar.Properties.ShowTitle = True
        Me.MainProgressBar.Properties.Step = 1
        Me.MainProgressBar.Size = New System.Drawing.Size(294, 25)
        Me.MainProgressBar.TabIndex = 292
        '
        'TwentySeventhLabel
        '
        Me.TwentySeventhLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TwentySeventhLabel.Appearance.Options.UseForeColor = True
        Me.TwentySeventhLabel.Location = New System.Drawing.Point(314, 391)
        Me.TwentySeventhLabel.Name = CallerVerifier.GetString2(-1144152354)
        Me.TwentySeventhLabel.Size = New System.Drawing.Size(40, 13)
        Me.TwentySeventhLabel.TabIndex = 516
        Me.TwentySeventhLabel.Text = CallerVerifier.GetString2(-1144046671)
        '
        'SixthButton
        '
        Me.SixthButton.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SixthButton.Location = New System.Drawing.Point(648, 0)
        Me.SixthButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.SixthButton.Size = New System.Drawing.Size(166, 26)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString(CallerVerifier.GetString2(-1144180732))
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SixthButton.SuperTip = SuperToolTip3
        Me.SixthButton.TabIndex = 517
        Me.SixthButton.Text = CallerVerifier.GetString2(-1144218070)
        '
        'ThirdCheckBox
        '
        Me.ThirdCheckBox.EditValue = True
        Me.ThirdCheckBox.Location = New System.Drawing.Point(467, 97)
        Me.ThirdCheckBox.Name = CallerVerifier.GetString2(-1143563161)
        Me.ThirdCheckBox.Properties.Caption = CallerVerifier.GetString2(-1143563145)
        Me.ThirdCheckBox.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ThirdCheckBox.SuperTip = SuperToolTip4
        Me.ThirdCheckBox.TabIndex = 518
        '
        'OkButton
        '
        Me.OkButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.OkButton.Location = New System.Drawing.Point(648, 28)
        Me.OkButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.OkButton.Size = New System.Drawing.Size(166, 26)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1143563224)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.OkButton.SuperTip = SuperToolTip5
        Me.OkButton.TabIndex = 524
        Me.OkButton.Text = CallerVerifier.GetString2(-1143562950)
        '
        'CancelActionButton
        '
        Me.CancelActionButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.CancelActionButton.Location = New System.Drawing.Point(648, 56)
        Me.CancelActionButton.Name = CallerVerifier.GetString2(-1144059179)
        Me.CancelActionButton.Size = New System.Drawing.Size(166, 26)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = CallerVerifier.GetString2(-1143562519)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CancelActionButton.SuperTip = SuperToolTip6
        Me.CancelActionButton.TabIndex = 525
        Me.CancelActionButton.Text = CallerVerifier.GetString2(-1143562728)
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.BrowseButton.Location = New System.Drawing.Point(648, 84)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.BrowseButton.Size = New System.Drawing.Size(166, 28)
        Me.BrowseButton.TabIndex = 536
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1143562251)
        Me.BrowseButton.ToolTipTitle = CallerVerifier.GetString2(-1143546245)
        '
        'AddButton
        '
        Me.AddButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.AddButton.Location = New System.Drawing.Point(648, 413)
        Me.AddButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.AddButton.Size = New System.Drawing.Size(166, 28)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1143562308)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.AddButton.SuperTip = SuperToolTip7
        Me.AddButton.TabIndex = 539
        Me.AddButton.Text = CallerVerifier.GetString2(-1143512907)
        '
        'DeleteButton
        '
        Me.DeleteButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.DeleteButton.Location = New System.Drawing.Point(648, 382)
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144242091)
        Me.DeleteButton.Size = New System.Drawing.Size(166, 28)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString(CallerVerifier.GetString2(-1144336464))
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.DeleteButton.SuperTip = SuperToolTip8
        Me.DeleteButton.TabIndex = 538
        Me.DeleteButton.Text = CallerVerifier.GetString2(-1143512984)
        '
        'ItemsGrid
        '
        Me.ItemsGrid.ContextMenuStrip = Me.GridContextMenu
        Me.ItemsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemsGrid.Location = New System.Drawing.Point(0, 0)
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.ItemsGrid.Name = CallerVerifier.GetString2(-1144914381)
        Me.ItemsGrid.Size = New System.Drawing.Size(843, 219)
        Me.ItemsGrid.TabIndex = 540
        Me.ItemsGrid.UseEmbeddedNavigator = True
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListClearMenuItem, Me.GridMenuItem, Me.GridMenuSeparator, Me.PasteMenuItem, Me.DeleteMenuItem, Me.ListFooterSeparator, Me.ListSortMenuItem, Me.ListFilterMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(273, 148)
        '
        'ListClearMenuItem
        '
        Me.ListClearMenuItem.Image = ImageResources.BitmapResource024()
        Me.ListClearMenuItem.Name = CallerVerifier.GetString2(-1143513011)
        Me.ListClearMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ListClearMenuItem.Text = CallerVerifier.GetString2(-1143569553)
        '
        'GridMenuItem
        '
        Me.GridMenuItem.Image = ImageResources.BitmapResource008()
        Me.GridMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.GridMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.GridMenuItem.Text = CallerVerifier.GetString2(-1144914105)
        '
        'GridMenuSeparator
        '
        Me.GridMenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.GridMenuSeparator.Size = New System.Drawing.Size(269, 6)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.GetBitmap085()
        Me.PasteMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.PasteMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.PasteMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.GetBitmap091()
        Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ListFooterSeparator
        '
        Me.ListFooterSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.ListFooterSeparator.Size = New System.Drawing.Size(269, 6)
        '
        'ListSortMenuItem
        '
        Me.ListSortMenuItem.Image = ImageResources.LoadBitmap094()
        Me.ListSortMenuItem.Name = CallerVerifier.GetString2(-1143513060)
        Me.ListSortMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ListSortMenuItem.Text = CallerVerifier.GetString2(-1143512657)
        '
        'ListFilterMenuItem
        '
        Me.ListFilterMenuItem.Image = ImageResources.BitmapResource083()
        Me.ListFilterMenuItem.Name = CallerVerifier.GetString2(-1143512734)
        Me.ListFilterMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ListFilterMenuItem.Text = CallerVerifier.GetString2(-1143512831)
        '
        'ItemsGridView
        '
        Me.ItemsGridView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ItemsGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ItemsGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ItemsGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemsGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemsGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemsGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ItemsGridView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsGridView.Appearance.Row.Options.UseFont = True
        Me.ItemsGridView.ColumnPanelRowHeight = 35
        Me.ItemsGridView.GridControl = Me.ItemsGrid
        Me.ItemsGridView.IndicatorWidth = 56
        Me.ItemsGridView.Name = CallerVerifier.GetString2(-1144788724)
        Me.ItemsGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ItemsGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemsGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ItemsGridView.OptionsSelection.MultiSelect = True
        Me.ItemsGridView.OptionsView.ColumnAutoWidth = False
        Me.ItemsGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemsGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemsGridView.OptionsView.RowAutoHeight = True
        Me.ItemsGridView.OptionsView.ShowAutoFilterRow = True
        Me.ItemsGridView.OptionsView.ShowGroupPanel = False
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(6, 447)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.DetailsTab
        Me.MainTabs.Size = New System.Drawing.Size(845, 244)
        Me.MainTabs.TabIndex = 541
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.ListTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.ItemsGrid)
        Me.DetailsTab.Name = CallerVerifier.GetString2(-1143324362)
        Me.DetailsTab.Size = New System.Drawing.Size(843, 219)
        Me.DetailsTab.Text = CallerVerifier.GetString2(-1143324392)
        '
        'ListTab
        '
        Me.ListTab.Controls.Add(Me.ListGrid)
        Me.ListTab.Name = CallerVerifier.GetString2(-1143323913)
        Me.ListTab.Size = New System.Drawing.Size(843, 219)
        Me.ListTab.Text = CallerVerifier.GetString2(-1144504622)
        '
        'ListGrid
        '
        Me.ListGrid.ContextMenuStrip = Me.ListContextMenu
        Me.ListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ListGrid.Location = New System.Drawing.Point(0, 0)
        Me.ListGrid.MainView = Me.ListGridView
        Me.ListGrid.Name = CallerVerifier.GetString2(-1143201031)
        Me.ListGrid.Size = New System.Drawing.Size(843, 219)
        Me.ListGrid.TabIndex = 537
        Me.ListGrid.UseEmbeddedNavigator = True
        Me.ListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ListGridView})
        '
        'ListContextMenu
        '
        Me.ListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListRefreshMenuItem, Me.ListMenuSeparator, Me.ListPrintMenuItem})
        Me.ListContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.ListContextMenu.Size = New System.Drawing.Size(243, 54)
        '
        'ListRefreshMenuItem
        '
        Me.ListRefreshMenuItem.Image = ImageResources.GetBitmap0542()
        Me.ListRefreshMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.ListRefreshMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ListRefreshMenuItem.Text = CallerVerifier.GetString2(-1143997802)
        '
        'ListMenuSeparator
        '
        Me.ListMenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.ListMenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'ListPrintMenuItem
        '
        Me.ListPrintMenuItem.Image = ImageResources.GetBitmap084()
        Me.ListPrintMenuItem.Name = CallerVerifier.GetString2(-1143997920)
        Me.ListPrintMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ListPrintMenuItem.Text = CallerVerifier.GetString2(-1143997937)
        '
        'ListGridView
        '
        Me.ListGridView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ListGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ListGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ListGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ListGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ListGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ListGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListGridView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListGridView.Appearance.Row.Options.UseFont = True
        Me.ListGridView.ColumnPanelRowHeight = 23
        Me.ListGridView.GridControl = Me.ListGrid
        Me.ListGridView.IndicatorWidth = 43
        Me.ListGridView.Name = CallerVerifier.GetString2(-1143201036)
        Me.ListGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ListGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ListGridView.OptionsBehavior.Editable = False
        Me.ListGridView.OptionsBehavior.[ReadOnly] = True
        Me.ListGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ListGridView.OptionsSelection.MultiSelect = True
        Me.ListGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ListGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ListGridView.OptionsView.RowAutoHeight = True
        Me.ListGridView.OptionsView.ShowGroupPanel = False
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TotalLabel.Location = New System.Drawing.Point(211, 397)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1143171340)
        Me.TotalLabel.Size = New System.Drawing.Size(94, 13)
        Me.TotalLabel.TabIndex = 543
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1143171362)
        '
        'TotalEdit
        '
        Me.TotalEdit.Location = New System.Drawing.Point(224, 418)
        Me.TotalEdit.Name = CallerVerifier.GetString2(-1143171445)
        Me.TotalEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TotalEdit.Size = New System.Drawing.Size(72, 20)
        Me.TotalEdit.TabIndex = 542
        '
        'RemarksLabel
        '
        Me.RemarksLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RemarksLabel.Location = New System.Drawing.Point(521, 231)
        Me.RemarksLabel.Name = CallerVerifier.GetString2(-1144226958)
        Me.RemarksLabel.Size = New System.Drawing.Size(46, 13)
        Me.RemarksLabel.TabIndex = 519
        Me.RemarksLabel.Text = CallerVerifier.GetString2(-1144265664)
        '
        'RemarksEdit
        '
        Me.RemarksEdit.EditValue = CallerVerifier.GetString2(-1143064557)
        Me.RemarksEdit.Location = New System.Drawing.Point(573, 226)
        Me.RemarksEdit.Name = CallerVerifier.GetString2(-1143512358)
        Me.RemarksEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RemarksEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RemarksEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RemarksEdit.Properties.Appearance.Options.UseFont = True
        Me.RemarksEdit.Properties.Appearance.Options.UseForeColor = True
        Me.RemarksEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RemarksEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RemarksEdit.Size = New System.Drawing.Size(28, 22)
        Me.RemarksEdit.TabIndex = 520
        '
        'BatchImportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(855, 692)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.CancelActionButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ThirdCheckBox)
        Me.Controls.Add(Me.SixthButton)
        Me.Controls.Add(Me.TwentySeventhLabel)
        Me.Controls.Add(Me.MainProgressBar)
        Me.Controls.Add(Me.FifthButton)
        Me.Controls.Add(Me.FourthButton)
        Me.Controls.Add(Me.MainCheckBox)
        Me.Controls.Add(Me.ThirdGroup)
        Me.Controls.Add(Me.ThirdButton)
        Me.Controls.Add(Me.SecondButton)
        Me.Controls.Add(Me.SecondGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.MainLookUp)
        Me.Controls.Add(Me.StartDate)
        Me.Controls.Add(Me.EighthLabel)
        Me.Controls.Add(Me.SeventhLabel)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143512401)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143512446)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143512426)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.NinthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        Me.SecondGroup.PerformLayout()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirtySecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirtyThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirtyFourthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirtyFifthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirtiethTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirtyFirstTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentySeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentyFifthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentyFourthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentyThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventeenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EighteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NineteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentiethTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EleventhTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EighthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdGroup.ResumeLayout(False)
        Me.ThirdGroup.PerformLayout()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentyEighthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentyNinthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentySixthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentyFirstTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwentySecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwelfthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        Me.ListTab.ResumeLayout(False)
        CType(Me.ListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListContextMenu.ResumeLayout(False)
        CType(Me.ListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemarksEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
