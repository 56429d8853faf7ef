Partial NotInheritable Class CodeGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeGridForm2))
        Me.GroupOne = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonFour = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonFive = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelTwentyOne = New DevExpress.XtraEditors.LabelControl()
        Me.LookupFive = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelTwentyTwo = New DevExpress.XtraEditors.LabelControl()
        Me.LookupSix = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelTwenty = New DevExpress.XtraEditors.LabelControl()
        Me.TextFifteen = New DevExpress.XtraEditors.TextEdit()
        Me.LabelNineteen = New DevExpress.XtraEditors.LabelControl()
        Me.TextFourteen = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEighteen = New DevExpress.XtraEditors.LabelControl()
        Me.LookupFour = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupFour = New DevExpress.XtraEditors.GroupControl()
        Me.PanelTwo = New DevExpress.XtraEditors.PanelControl()
        Me.TextEight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTwelve = New DevExpress.XtraEditors.LabelControl()
        Me.TextNine = New DevExpress.XtraEditors.TextEdit()
        Me.LabelThirteen = New DevExpress.XtraEditors.LabelControl()
        Me.TextTen = New DevExpress.XtraEditors.TextEdit()
        Me.LabelFourteen = New DevExpress.XtraEditors.LabelControl()
        Me.TextEleven = New DevExpress.XtraEditors.TextEdit()
        Me.LabelFifteen = New DevExpress.XtraEditors.LabelControl()
        Me.TextTwelve = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSixteen = New DevExpress.XtraEditors.LabelControl()
        Me.TextThirteen = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSeventeen = New DevExpress.XtraEditors.LabelControl()
        Me.GroupThree = New DevExpress.XtraEditors.GroupControl()
        Me.PanelOne = New DevExpress.XtraEditors.PanelControl()
        Me.TextTwo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSix = New DevExpress.XtraEditors.LabelControl()
        Me.TextThree = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSeven = New DevExpress.XtraEditors.LabelControl()
        Me.TextFour = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEight = New DevExpress.XtraEditors.LabelControl()
        Me.TextFive = New DevExpress.XtraEditors.TextEdit()
        Me.LabelNine = New DevExpress.XtraEditors.LabelControl()
        Me.TextSix = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTen = New DevExpress.XtraEditors.LabelControl()
        Me.TextSeven = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEleven = New DevExpress.XtraEditors.LabelControl()
        Me.TextOne = New DevExpress.XtraEditors.TextEdit()
        Me.LabelFive = New DevExpress.XtraEditors.LabelControl()
        Me.LabelFour = New DevExpress.XtraEditors.LabelControl()
        Me.LabelTwo = New DevExpress.XtraEditors.LabelControl()
        Me.LookupTwo = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelThree = New DevExpress.XtraEditors.LabelControl()
        Me.LookupThree = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelOne = New DevExpress.XtraEditors.LabelControl()
        Me.LookupOne = New DevExpress.XtraEditors.LookUpEdit()
        Me.SpinOne = New DevExpress.XtraEditors.SpinEdit()
        Me.ButtonOne = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupTwo = New DevExpress.XtraEditors.GroupControl()
        Me.DataGrid2 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ButtonTwo = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonThree = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupOne.SuspendLayout()
        CType(Me.LookupFive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupSix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFifteen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFourteen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupFour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupFour.SuspendLayout()
        CType(Me.PanelTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextNine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEleven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTwelve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextThirteen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupThree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupThree.SuspendLayout()
        CType(Me.PanelOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextSix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextSeven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupTwo.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupOne
        '
        Me.GroupOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupOne.Controls.Add(Me.ButtonFour)
        Me.GroupOne.Controls.Add(Me.ButtonFive)
        Me.GroupOne.Controls.Add(Me.LabelTwentyOne)
        Me.GroupOne.Controls.Add(Me.LookupFive)
        Me.GroupOne.Controls.Add(Me.LabelTwentyTwo)
        Me.GroupOne.Controls.Add(Me.LookupSix)
        Me.GroupOne.Controls.Add(Me.LabelTwenty)
        Me.GroupOne.Controls.Add(Me.TextFifteen)
        Me.GroupOne.Controls.Add(Me.LabelNineteen)
        Me.GroupOne.Controls.Add(Me.TextFourteen)
        Me.GroupOne.Controls.Add(Me.LabelEighteen)
        Me.GroupOne.Controls.Add(Me.LookupFour)
        Me.GroupOne.Controls.Add(Me.GroupFour)
        Me.GroupOne.Controls.Add(Me.GroupThree)
        Me.GroupOne.Controls.Add(Me.TextOne)
        Me.GroupOne.Controls.Add(Me.LabelFive)
        Me.GroupOne.Controls.Add(Me.LabelFour)
        Me.GroupOne.Controls.Add(Me.LabelTwo)
        Me.GroupOne.Controls.Add(Me.LookupTwo)
        Me.GroupOne.Controls.Add(Me.LabelThree)
        Me.GroupOne.Controls.Add(Me.LookupThree)
        Me.GroupOne.Controls.Add(Me.LabelOne)
        Me.GroupOne.Controls.Add(Me.LookupOne)
        Me.GroupOne.Controls.Add(Me.SpinOne)
        Me.GroupOne.Location = New System.Drawing.Point(2, 3)
        Me.GroupOne.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupOne.Size = New System.Drawing.Size(979, 227)
        Me.GroupOne.TabIndex = 0
        Me.GroupOne.Text = CallerVerifier.GetString2(-1144204401)
        '
        'ButtonFour
        '
        Me.ButtonFour.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ButtonFour.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ButtonFour.Location = New System.Drawing.Point(306, 48)
        Me.ButtonFour.Name = CallerVerifier.GetString2(-1144060566)
        Me.ButtonFour.Size = New System.Drawing.Size(25, 20)
        Me.ButtonFour.TabIndex = 316
        Me.ButtonFour.TabStop = False
        Me.ButtonFour.Text = CallerVerifier.GetString2(-1144060566)
        '
        'ButtonFive
        '
        Me.ButtonFive.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ButtonFive.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ButtonFive.Location = New System.Drawing.Point(306, 183)
        Me.ButtonFive.Name = CallerVerifier.GetString2(-1144102569)
        Me.ButtonFive.Size = New System.Drawing.Size(25, 20)
        Me.ButtonFive.TabIndex = 315
        Me.ButtonFive.TabStop = False
        Me.ButtonFive.Text = CallerVerifier.GetString2(-1144102569)
        '
        'LabelTwentyOne
        '
        Me.LabelTwentyOne.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelTwentyOne.Appearance.Options.UseForeColor = True
        Me.LabelTwentyOne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTwentyOne.Location = New System.Drawing.Point(706, 204)
        Me.LabelTwentyOne.Name = CallerVerifier.GetString2(-1144249862)
        Me.LabelTwentyOne.Size = New System.Drawing.Size(93, 13)
        Me.LabelTwentyOne.TabIndex = 313
        Me.LabelTwentyOne.Text = CallerVerifier.GetString2(-1142416618)
        '
        'LookupFive
        '
        Me.LookupFive.Location = New System.Drawing.Point(809, 201)
        Me.LookupFive.Name = CallerVerifier.GetString2(-1142416177)
        Me.LookupFive.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookupFive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupFive.Properties.MaxLength = 12
        Me.LookupFive.Properties.NullText = " "
        Me.LookupFive.Size = New System.Drawing.Size(158, 20)
        Me.LookupFive.TabIndex = 314
        '
        'LabelTwentyTwo
        '
        Me.LabelTwentyTwo.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelTwentyTwo.Appearance.Options.UseForeColor = True
        Me.LabelTwentyTwo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTwentyTwo.Location = New System.Drawing.Point(434, 204)
        Me.LabelTwentyTwo.Name = CallerVerifier.GetString2(-1144238256)
        Me.LabelTwentyTwo.Size = New System.Drawing.Size(96, 13)
        Me.LabelTwentyTwo.TabIndex = 311
        Me.LabelTwentyTwo.Text = CallerVerifier.GetString2(-1142416168)
        '
        'LookupSix
        '
        Me.LookupSix.Location = New System.Drawing.Point(537, 201)
        Me.LookupSix.Name = CallerVerifier.GetString2(-1142416201)
        Me.LookupSix.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookupSix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupSix.Properties.MaxLength = 12
        Me.LookupSix.Properties.NullText = " "
        Me.LookupSix.Size = New System.Drawing.Size(158, 20)
        Me.LookupSix.TabIndex = 312
        '
        'LabelTwenty
        '
        Me.LabelTwenty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTwenty.Location = New System.Drawing.Point(337, 122)
        Me.LabelTwenty.Name = CallerVerifier.GetString2(-1144229393)
        Me.LabelTwenty.Size = New System.Drawing.Size(78, 13)
        Me.LabelTwenty.TabIndex = 289
        Me.LabelTwenty.Text = CallerVerifier.GetString2(-1142416255)
        '
        'TextFifteen
        '
        Me.TextFifteen.Location = New System.Drawing.Point(337, 141)
        Me.TextFifteen.Name = CallerVerifier.GetString2(-1142416284)
        Me.TextFifteen.Properties.Appearance.Options.UseTextOptions = True
        Me.TextFifteen.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextFifteen.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144795029)
        Me.TextFifteen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextFifteen.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextFifteen.Properties.ReadOnly = True
        Me.TextFifteen.Size = New System.Drawing.Size(77, 20)
        Me.TextFifteen.TabIndex = 288
        '
        'LabelNineteen
        '
        Me.LabelNineteen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelNineteen.Location = New System.Drawing.Point(336, 164)
        Me.LabelNineteen.Name = CallerVerifier.GetString2(-1144226709)
        Me.LabelNineteen.Size = New System.Drawing.Size(87, 13)
        Me.LabelNineteen.TabIndex = 287
        Me.LabelNineteen.Text = CallerVerifier.GetString2(-1142416305)
        '
        'TextFourteen
        '
        Me.TextFourteen.Location = New System.Drawing.Point(337, 183)
        Me.TextFourteen.Name = CallerVerifier.GetString2(-1144232832)
        Me.TextFourteen.Properties.Appearance.Options.UseTextOptions = True
        Me.TextFourteen.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextFourteen.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextFourteen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextFourteen.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextFourteen.Properties.ReadOnly = True
        Me.TextFourteen.Size = New System.Drawing.Size(77, 20)
        Me.TextFourteen.TabIndex = 286
        '
        'LabelEighteen
        '
        Me.LabelEighteen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelEighteen.Location = New System.Drawing.Point(294, 77)
        Me.LabelEighteen.Name = CallerVerifier.GetString2(-1144232913)
        Me.LabelEighteen.Size = New System.Drawing.Size(120, 13)
        Me.LabelEighteen.TabIndex = 285
        Me.LabelEighteen.Text = CallerVerifier.GetString2(-1143367995)
        '
        'LookupFour
        '
        Me.LookupFour.Location = New System.Drawing.Point(312, 96)
        Me.LookupFour.Name = CallerVerifier.GetString2(-1143367940)
        Me.LookupFour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupFour.Properties.NullText = " "
        Me.LookupFour.Size = New System.Drawing.Size(102, 20)
        Me.LookupFour.TabIndex = 284
        Me.LookupFour.ToolTip = CallerVerifier.GetString2(-1143343042)
        '
        'GroupFour
        '
        Me.GroupFour.Controls.Add(Me.PanelTwo)
        Me.GroupFour.Controls.Add(Me.TextEight)
        Me.GroupFour.Controls.Add(Me.LabelTwelve)
        Me.GroupFour.Controls.Add(Me.TextNine)
        Me.GroupFour.Controls.Add(Me.LabelThirteen)
        Me.GroupFour.Controls.Add(Me.TextTen)
        Me.GroupFour.Controls.Add(Me.LabelFourteen)
        Me.GroupFour.Controls.Add(Me.TextEleven)
        Me.GroupFour.Controls.Add(Me.LabelFifteen)
        Me.GroupFour.Controls.Add(Me.TextTwelve)
        Me.GroupFour.Controls.Add(Me.LabelSixteen)
        Me.GroupFour.Controls.Add(Me.TextThirteen)
        Me.GroupFour.Controls.Add(Me.LabelSeventeen)
        Me.GroupFour.Location = New System.Drawing.Point(701, 29)
        Me.GroupFour.Name = CallerVerifier.GetString2(-1144240490)
        Me.GroupFour.Size = New System.Drawing.Size(266, 166)
        Me.GroupFour.TabIndex = 283
        Me.GroupFour.Text = CallerVerifier.GetString2(-1142416346)
        '
        'PanelTwo
        '
        Me.PanelTwo.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelTwo.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.PanelTwo.Appearance.BorderColor = System.Drawing.Color.Black
        Me.PanelTwo.Appearance.Options.UseBackColor = True
        Me.PanelTwo.Appearance.Options.UseBorderColor = True
        Me.PanelTwo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PanelTwo.Location = New System.Drawing.Point(159, 123)
        Me.PanelTwo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelTwo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelTwo.Name = CallerVerifier.GetString2(-1144011284)
        Me.PanelTwo.Size = New System.Drawing.Size(100, 2)
        Me.PanelTwo.TabIndex = 46
        '
        'TextEight
        '
        Me.TextEight.Location = New System.Drawing.Point(171, 131)
        Me.TextEight.Name = CallerVerifier.GetString2(-1142416359)
        Me.TextEight.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextEight.Properties.Appearance.Options.UseForeColor = True
        Me.TextEight.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEight.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEight.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEight.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEight.Size = New System.Drawing.Size(77, 20)
        Me.TextEight.TabIndex = 45
        '
        'LabelTwelve
        '
        Me.LabelTwelve.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTwelve.Location = New System.Drawing.Point(85, 135)
        Me.LabelTwelve.Name = CallerVerifier.GetString2(-1144102857)
        Me.LabelTwelve.Size = New System.Drawing.Size(75, 13)
        Me.LabelTwelve.TabIndex = 44
        Me.LabelTwelve.Text = CallerVerifier.GetString2(-1143362298)
        '
        'TextNine
        '
        Me.TextNine.Location = New System.Drawing.Point(171, 97)
        Me.TextNine.Name = CallerVerifier.GetString2(-1142415893)
        Me.TextNine.Properties.Appearance.Options.UseTextOptions = True
        Me.TextNine.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextNine.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextNine.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextNine.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextNine.Properties.ReadOnly = True
        Me.TextNine.Size = New System.Drawing.Size(77, 20)
        Me.TextNine.TabIndex = 43
        '
        'LabelThirteen
        '
        Me.LabelThirteen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelThirteen.Location = New System.Drawing.Point(57, 100)
        Me.LabelThirteen.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelThirteen.Size = New System.Drawing.Size(103, 13)
        Me.LabelThirteen.TabIndex = 42
        Me.LabelThirteen.Text = CallerVerifier.GetString2(-1142415879)
        '
        'TextTen
        '
        Me.TextTen.Location = New System.Drawing.Point(171, 71)
        Me.TextTen.Name = CallerVerifier.GetString2(-1142415916)
        Me.TextTen.Properties.Appearance.Options.UseTextOptions = True
        Me.TextTen.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextTen.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextTen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextTen.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextTen.Properties.ReadOnly = True
        Me.TextTen.Size = New System.Drawing.Size(77, 20)
        Me.TextTen.TabIndex = 41
        '
        'LabelFourteen
        '
        Me.LabelFourteen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelFourteen.Location = New System.Drawing.Point(102, 74)
        Me.LabelFourteen.Name = CallerVerifier.GetString2(-1144236224)
        Me.LabelFourteen.Size = New System.Drawing.Size(58, 13)
        Me.LabelFourteen.TabIndex = 40
        Me.LabelFourteen.Text = CallerVerifier.GetString2(-1142415943)
        '
        'TextEleven
        '
        Me.TextEleven.Location = New System.Drawing.Point(171, 45)
        Me.TextEleven.Name = CallerVerifier.GetString2(-1142415996)
        Me.TextEleven.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEleven.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEleven.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEleven.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEleven.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEleven.Properties.ReadOnly = True
        Me.TextEleven.Size = New System.Drawing.Size(77, 20)
        Me.TextEleven.TabIndex = 39
        '
        'LabelFifteen
        '
        Me.LabelFifteen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelFifteen.Location = New System.Drawing.Point(171, 26)
        Me.LabelFifteen.Name = CallerVerifier.GetString2(-1144233310)
        Me.LabelFifteen.Size = New System.Drawing.Size(79, 13)
        Me.LabelFifteen.TabIndex = 38
        Me.LabelFifteen.Text = CallerVerifier.GetString2(-1142416018)
        '
        'TextTwelve
        '
        Me.TextTwelve.Location = New System.Drawing.Point(88, 45)
        Me.TextTwelve.Name = CallerVerifier.GetString2(-1142416063)
        Me.TextTwelve.Properties.Appearance.Options.UseTextOptions = True
        Me.TextTwelve.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextTwelve.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextTwelve.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextTwelve.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextTwelve.Properties.ReadOnly = True
        Me.TextTwelve.Size = New System.Drawing.Size(77, 20)
        Me.TextTwelve.TabIndex = 37
        '
        'LabelSixteen
        '
        Me.LabelSixteen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelSixteen.Location = New System.Drawing.Point(112, 26)
        Me.LabelSixteen.Name = CallerVerifier.GetString2(-1144232486)
        Me.LabelSixteen.Size = New System.Drawing.Size(48, 13)
        Me.LabelSixteen.TabIndex = 36
        Me.LabelSixteen.Text = CallerVerifier.GetString2(-1142416047)
        '
        'TextThirteen
        '
        Me.TextThirteen.Location = New System.Drawing.Point(5, 45)
        Me.TextThirteen.Name = CallerVerifier.GetString2(-1142416072)
        Me.TextThirteen.Properties.Appearance.Options.UseTextOptions = True
        Me.TextThirteen.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextThirteen.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextThirteen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextThirteen.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextThirteen.Properties.ReadOnly = True
        Me.TextThirteen.Size = New System.Drawing.Size(77, 20)
        Me.TextThirteen.TabIndex = 35
        '
        'LabelSeventeen
        '
        Me.LabelSeventeen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelSeventeen.Location = New System.Drawing.Point(12, 26)
        Me.LabelSeventeen.Name = CallerVerifier.GetString2(-1144226502)
        Me.LabelSeventeen.Size = New System.Drawing.Size(70, 13)
        Me.LabelSeventeen.TabIndex = 34
        Me.LabelSeventeen.Text = CallerVerifier.GetString2(-1142416076)
        '
        'GroupThree
        '
        Me.GroupThree.Controls.Add(Me.PanelOne)
        Me.GroupThree.Controls.Add(Me.TextTwo)
        Me.GroupThree.Controls.Add(Me.LabelSix)
        Me.GroupThree.Controls.Add(Me.TextThree)
        Me.GroupThree.Controls.Add(Me.LabelSeven)
        Me.GroupThree.Controls.Add(Me.TextFour)
        Me.GroupThree.Controls.Add(Me.LabelEight)
        Me.GroupThree.Controls.Add(Me.TextFive)
        Me.GroupThree.Controls.Add(Me.LabelNine)
        Me.GroupThree.Controls.Add(Me.TextSix)
        Me.GroupThree.Controls.Add(Me.LabelTen)
        Me.GroupThree.Controls.Add(Me.TextSeven)
        Me.GroupThree.Controls.Add(Me.LabelEleven)
        Me.GroupThree.Location = New System.Drawing.Point(429, 29)
        Me.GroupThree.Name = CallerVerifier.GetString2(-1144059326)
        Me.GroupThree.Size = New System.Drawing.Size(266, 166)
        Me.GroupThree.TabIndex = 282
        Me.GroupThree.Text = CallerVerifier.GetString2(-1142415637)
        '
        'PanelOne
        '
        Me.PanelOne.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelOne.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.PanelOne.Appearance.BorderColor = System.Drawing.Color.Black
        Me.PanelOne.Appearance.Options.UseBackColor = True
        Me.PanelOne.Appearance.Options.UseBorderColor = True
        Me.PanelOne.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PanelOne.Location = New System.Drawing.Point(159, 123)
        Me.PanelOne.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelOne.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelOne.Name = CallerVerifier.GetString2(-1144241210)
        Me.PanelOne.Size = New System.Drawing.Size(100, 2)
        Me.PanelOne.TabIndex = 46
        '
        'TextTwo
        '
        Me.TextTwo.Location = New System.Drawing.Point(171, 131)
        Me.TextTwo.Name = CallerVerifier.GetString2(-1144010416)
        Me.TextTwo.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextTwo.Properties.Appearance.Options.UseForeColor = True
        Me.TextTwo.Properties.Appearance.Options.UseTextOptions = True
        Me.TextTwo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextTwo.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextTwo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextTwo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextTwo.Size = New System.Drawing.Size(77, 20)
        Me.TextTwo.TabIndex = 45
        '
        'LabelSix
        '
        Me.LabelSix.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelSix.Location = New System.Drawing.Point(90, 134)
        Me.LabelSix.Name = CallerVerifier.GetString2(-1144058742)
        Me.LabelSix.Size = New System.Drawing.Size(75, 13)
        Me.LabelSix.TabIndex = 44
        Me.LabelSix.Text = CallerVerifier.GetString2(-1143362298)
        '
        'TextThree
        '
        Me.TextThree.Location = New System.Drawing.Point(171, 97)
        Me.TextThree.Name = CallerVerifier.GetString2(-1142415670)
        Me.TextThree.Properties.Appearance.Options.UseTextOptions = True
        Me.TextThree.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextThree.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextThree.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextThree.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextThree.Properties.ReadOnly = True
        Me.TextThree.Size = New System.Drawing.Size(77, 20)
        Me.TextThree.TabIndex = 43
        '
        'LabelSeven
        '
        Me.LabelSeven.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelSeven.Location = New System.Drawing.Point(62, 100)
        Me.LabelSeven.Name = CallerVerifier.GetString2(-1144056505)
        Me.LabelSeven.Size = New System.Drawing.Size(103, 13)
        Me.LabelSeven.TabIndex = 42
        Me.LabelSeven.Text = CallerVerifier.GetString2(-1142415879)
        '
        'TextFour
        '
        Me.TextFour.Location = New System.Drawing.Point(171, 71)
        Me.TextFour.Name = CallerVerifier.GetString2(-1142159825)
        Me.TextFour.Properties.Appearance.Options.UseTextOptions = True
        Me.TextFour.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextFour.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextFour.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextFour.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextFour.Properties.ReadOnly = True
        Me.TextFour.Size = New System.Drawing.Size(77, 20)
        Me.TextFour.TabIndex = 41
        '
        'LabelEight
        '
        Me.LabelEight.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelEight.Location = New System.Drawing.Point(102, 74)
        Me.LabelEight.Name = CallerVerifier.GetString2(-1144054149)
        Me.LabelEight.Size = New System.Drawing.Size(58, 13)
        Me.LabelEight.TabIndex = 40
        Me.LabelEight.Text = CallerVerifier.GetString2(-1142415943)
        '
        'TextFive
        '
        Me.TextFive.Location = New System.Drawing.Point(171, 45)
        Me.TextFive.Name = CallerVerifier.GetString2(-1142159804)
        Me.TextFive.Properties.Appearance.Options.UseTextOptions = True
        Me.TextFive.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextFive.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextFive.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextFive.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextFive.Properties.ReadOnly = True
        Me.TextFive.Size = New System.Drawing.Size(77, 20)
        Me.TextFive.TabIndex = 39
        '
        'LabelNine
        '
        Me.LabelNine.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelNine.Location = New System.Drawing.Point(171, 26)
        Me.LabelNine.Name = CallerVerifier.GetString2(-1144232473)
        Me.LabelNine.Size = New System.Drawing.Size(79, 13)
        Me.LabelNine.TabIndex = 38
        Me.LabelNine.Text = CallerVerifier.GetString2(-1142416018)
        '
        'TextSix
        '
        Me.TextSix.Location = New System.Drawing.Point(88, 45)
        Me.TextSix.Name = CallerVerifier.GetString2(-1142159797)
        Me.TextSix.Properties.Appearance.Options.UseTextOptions = True
        Me.TextSix.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextSix.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextSix.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextSix.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextSix.Properties.ReadOnly = True
        Me.TextSix.Size = New System.Drawing.Size(77, 20)
        Me.TextSix.TabIndex = 37
        '
        'LabelTen
        '
        Me.LabelTen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTen.Location = New System.Drawing.Point(112, 26)
        Me.LabelTen.Name = CallerVerifier.GetString2(-1144226722)
        Me.LabelTen.Size = New System.Drawing.Size(48, 13)
        Me.LabelTen.TabIndex = 36
        Me.LabelTen.Text = CallerVerifier.GetString2(-1142416047)
        '
        'TextSeven
        '
        Me.TextSeven.Location = New System.Drawing.Point(5, 45)
        Me.TextSeven.Name = CallerVerifier.GetString2(-1142159746)
        Me.TextSeven.Properties.Appearance.Options.UseTextOptions = True
        Me.TextSeven.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextSeven.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextSeven.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextSeven.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextSeven.Properties.ReadOnly = True
        Me.TextSeven.Size = New System.Drawing.Size(77, 20)
        Me.TextSeven.TabIndex = 35
        '
        'LabelEleven
        '
        Me.LabelEleven.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelEleven.Location = New System.Drawing.Point(12, 26)
        Me.LabelEleven.Name = CallerVerifier.GetString2(-1144226547)
        Me.LabelEleven.Size = New System.Drawing.Size(70, 13)
        Me.LabelEleven.TabIndex = 34
        Me.LabelEleven.Text = CallerVerifier.GetString2(-1142416076)
        '
        'TextOne
        '
        Me.TextOne.Location = New System.Drawing.Point(10, 183)
        Me.TextOne.Name = CallerVerifier.GetString2(-1142147308)
        Me.TextOne.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextOne.Properties.ReadOnly = True
        Me.TextOne.Size = New System.Drawing.Size(296, 20)
        Me.TextOne.TabIndex = 36
        '
        'LabelFive
        '
        Me.LabelFive.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelFive.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelFive.Appearance.Options.UseFont = True
        Me.LabelFive.Appearance.Options.UseForeColor = True
        Me.LabelFive.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelFive.Location = New System.Drawing.Point(10, 167)
        Me.LabelFive.Name = CallerVerifier.GetString2(-1144058806)
        Me.LabelFive.Size = New System.Drawing.Size(103, 13)
        Me.LabelFive.TabIndex = 32
        Me.LabelFive.Text = CallerVerifier.GetString2(-1142415655)
        '
        'LabelFour
        '
        Me.LabelFour.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelFour.Location = New System.Drawing.Point(358, 29)
        Me.LabelFour.Name = CallerVerifier.GetString2(-1144102543)
        Me.LabelFour.Size = New System.Drawing.Size(47, 13)
        Me.LabelFour.TabIndex = 276
        Me.LabelFour.Text = CallerVerifier.GetString2(-1144234618)
        '
        'LabelTwo
        '
        Me.LabelTwo.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelTwo.Appearance.Options.UseForeColor = True
        Me.LabelTwo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTwo.Location = New System.Drawing.Point(10, 122)
        Me.LabelTwo.Name = CallerVerifier.GetString2(-1144102443)
        Me.LabelTwo.Size = New System.Drawing.Size(190, 13)
        Me.LabelTwo.TabIndex = 275
        Me.LabelTwo.Text = CallerVerifier.GetString2(-1142415694)
        '
        'LookupTwo
        '
        Me.LookupTwo.Location = New System.Drawing.Point(10, 141)
        Me.LookupTwo.Name = CallerVerifier.GetString2(-1145004321)
        Me.LookupTwo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupTwo.Properties.DropDownRows = 10
        Me.LookupTwo.Properties.NullText = " "
        Me.LookupTwo.Size = New System.Drawing.Size(296, 20)
        Me.LookupTwo.TabIndex = 274
        '
        'LabelThree
        '
        Me.LabelThree.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelThree.Appearance.Options.UseForeColor = True
        Me.LabelThree.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelThree.Location = New System.Drawing.Point(10, 77)
        Me.LabelThree.Name = CallerVerifier.GetString2(-1144102510)
        Me.LabelThree.Size = New System.Drawing.Size(215, 13)
        Me.LabelThree.TabIndex = 273
        Me.LabelThree.Text = CallerVerifier.GetString2(-1142094623)
        '
        'LookupThree
        '
        Me.LookupThree.Location = New System.Drawing.Point(10, 96)
        Me.LookupThree.Name = CallerVerifier.GetString2(-1145004340)
        Me.LookupThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupThree.Properties.DropDownRows = 10
        Me.LookupThree.Properties.NullText = " "
        Me.LookupThree.Size = New System.Drawing.Size(296, 20)
        Me.LookupThree.TabIndex = 272
        '
        'LabelOne
        '
        Me.LabelOne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelOne.Location = New System.Drawing.Point(10, 29)
        Me.LabelOne.Name = CallerVerifier.GetString2(-1144250186)
        Me.LabelOne.Size = New System.Drawing.Size(41, 13)
        Me.LabelOne.TabIndex = 270
        Me.LabelOne.Text = CallerVerifier.GetString2(-1143368362)
        '
        'LookupOne
        '
        Me.LookupOne.Location = New System.Drawing.Point(10, 48)
        Me.LookupOne.Name = CallerVerifier.GetString2(-1142415795)
        Me.LookupOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupOne.Properties.DropDownRows = 10
        Me.LookupOne.Properties.NullText = " "
        Me.LookupOne.Size = New System.Drawing.Size(296, 20)
        Me.LookupOne.TabIndex = 269
        '
        'SpinOne
        '
        Me.SpinOne.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinOne.Location = New System.Drawing.Point(337, 48)
        Me.SpinOne.Name = CallerVerifier.GetString2(-1142415778)
        Me.SpinOne.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinOne.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinOne.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144011333)
        Me.SpinOne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinOne.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.SpinOne.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.SpinOne.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinOne.Size = New System.Drawing.Size(77, 20)
        Me.SpinOne.TabIndex = 277
        '
        'ButtonOne
        '
        Me.ButtonOne.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonOne.Appearance.Options.UseFont = True
        Me.ButtonOne.ImageOptions.Image = ImageResources.BitmapResource057()
        Me.ButtonOne.Location = New System.Drawing.Point(12, 236)
        Me.ButtonOne.Name = CallerVerifier.GetString2(-1144102403)
        Me.ButtonOne.Size = New System.Drawing.Size(156, 25)
        Me.ButtonOne.TabIndex = 2
        Me.ButtonOne.Text = CallerVerifier.GetString2(-1142415829)
        '
        'GroupTwo
        '
        Me.GroupTwo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupTwo.AppearanceCaption.ForeColor = System.Drawing.Color.Red
        Me.GroupTwo.AppearanceCaption.Options.UseForeColor = True
        Me.GroupTwo.Controls.Add(Me.DataGrid2)
        Me.GroupTwo.Location = New System.Drawing.Point(2, 267)
        Me.GroupTwo.Name = CallerVerifier.GetString2(-1144004115)
        Me.GroupTwo.Size = New System.Drawing.Size(980, 335)
        Me.GroupTwo.TabIndex = 1
        Me.GroupTwo.Text = CallerVerifier.GetString2(-1142415858)
        '
        'DataGrid2
        '
        Me.DataGrid2.ContextMenuStrip = Me.ContextMenu
        Me.DataGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid2.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid2.Location = New System.Drawing.Point(2, 23)
        Me.DataGrid2.MainView = Me.DataGridView
        Me.DataGrid2.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid2.Size = New System.Drawing.Size(976, 310)
        Me.DataGrid2.TabIndex = 14
        Me.DataGrid2.UseEmbeddedNavigator = True
        Me.DataGrid2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemOne})
        Me.ContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.ContextMenu.Size = New System.Drawing.Size(154, 26)
        '
        'MenuItemOne
        '
        Me.MenuItemOne.Image = ImageResources.GetBitmap410()
        Me.MenuItemOne.Name = CallerVerifier.GetString2(-1144241776)
        Me.MenuItemOne.Size = New System.Drawing.Size(153, 22)
        Me.MenuItemOne.Text = CallerVerifier.GetString2(-1144241833)
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DataGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataGridView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.Row.Options.UseFont = True
        Me.DataGridView.ColumnPanelRowHeight = 50
        Me.DataGridView.GridControl = Me.DataGrid2
        Me.DataGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.DataGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataGridView.OptionsBehavior.Editable = False
        Me.DataGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'ButtonTwo
        '
        Me.ButtonTwo.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ButtonTwo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.ButtonTwo.Location = New System.Drawing.Point(431, 236)
        Me.ButtonTwo.Name = CallerVerifier.GetString2(-1142415405)
        Me.ButtonTwo.Size = New System.Drawing.Size(173, 25)
        Me.ButtonTwo.TabIndex = 3
        Me.ButtonTwo.Text = CallerVerifier.GetString2(-1142415453)
        Me.ButtonTwo.Visible = False
        '
        'ButtonThree
        '
        Me.ButtonThree.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ButtonThree.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.ButtonThree.Location = New System.Drawing.Point(703, 236)
        Me.ButtonThree.Name = CallerVerifier.GetString2(-1142415470)
        Me.ButtonThree.Size = New System.Drawing.Size(172, 25)
        Me.ButtonThree.TabIndex = 4
        Me.ButtonThree.Text = CallerVerifier.GetString2(-1142415519)
        Me.ButtonThree.Visible = False
        '
        'CodeGridForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 603)
        Me.Controls.Add(Me.GroupTwo)
        Me.Controls.Add(Me.GroupOne)
        Me.Controls.Add(Me.ButtonTwo)
        Me.Controls.Add(Me.ButtonOne)
        Me.Controls.Add(Me.ButtonThree)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142415534)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1142415565)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143692004)
        CType(Me.GroupOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupOne.ResumeLayout(False)
        Me.GroupOne.PerformLayout()
        CType(Me.LookupFive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupSix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFifteen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFourteen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupFour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFour.ResumeLayout(False)
        Me.GroupFour.PerformLayout()
        CType(Me.PanelTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextNine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEleven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTwelve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextThirteen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupThree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupThree.ResumeLayout(False)
        Me.GroupThree.PerformLayout()
        CType(Me.PanelOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextSix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextSeven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupTwo.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.DownloadIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Controls.Add(DockedPanel(Me.DownloadIdEdit))
    End Sub
    Friend WithEvents GroupOne As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupOne As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupTwo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupThree As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelFour As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupTwo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DataGrid2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ButtonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpinOne As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupThree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelOne As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextFour As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextFive As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNine As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextSix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextSeven As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEleven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupFour As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelTwo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwelve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextNine As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelThirteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextTen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelFourteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEleven As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelFifteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextTwelve As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSixteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextThirteen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSeventeen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupFour As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelEighteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelNineteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextFourteen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelTwenty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextFifteen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupFive As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelTwentyTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupSix As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ButtonFour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonFive As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents DownloadIdEdit As DevExpress.XtraEditors.TextEdit
End Class
