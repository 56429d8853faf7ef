Partial Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm3))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.FirstLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.TextEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HoursLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FifthCheckBox = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TitleTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.TitleTextBox)
        Me.GroupControl1.Controls.Add(Me.SecondLink)
        Me.GroupControl1.Controls.Add(Me.FirstLink)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.LookUpEdit1)
        Me.GroupControl1.Controls.Add(Me.PictureEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.MemoEdit1)
        Me.GroupControl1.Controls.Add(Me.TextEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.TextEdit2)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TextEdit3)
        Me.GroupControl1.Controls.Add(Me.TextEdit4)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.TextEdit5)
        Me.GroupControl1.Controls.Add(Me.TextEdit6)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.TextEdit7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.TextEdit8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.TextEdit9)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.TextEdit10)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.TextEdit11)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.TextEdit12)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.TextEdit13)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 32)
        Me.GroupControl1.Name = "GroupControl2"
        Me.GroupControl1.Size = New System.Drawing.Size(416, 591)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "2. DỊCH VỤ"
        '
        'TitleTextBox
        '
        Me.TitleTextBox.Location = New System.Drawing.Point(363, 58)
        Me.TitleTextBox.Name = "AptBillIdTextEdit"
        Me.TitleTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleTextBox.Size = New System.Drawing.Size(37, 20)
        Me.TitleTextBox.TabIndex = 129
        '
        'SecondLink
        '
        Me.SecondLink.EditValue = "Cua hang"
        Me.SecondLink.Location = New System.Drawing.Point(125, 543)
        Me.SecondLink.Name = "SaleOrderIdHyperLinkEdit"
        Me.SecondLink.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondLink.Properties.ReadOnly = True
        Me.SecondLink.Size = New System.Drawing.Size(250, 20)
        Me.SecondLink.TabIndex = 570
        '
        'FirstLink
        '
        Me.FirstLink.EditValue = "Test"
        Me.FirstLink.Location = New System.Drawing.Point(125, 517)
        Me.FirstLink.Name = "AptCustomerIdHyperLinkEdit"
        Me.FirstLink.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FirstLink.Properties.ReadOnly = True
        Me.FirstLink.Size = New System.Drawing.Size(148, 20)
        Me.FirstLink.TabIndex = 569
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.Location = New System.Drawing.Point(14, 370)
        Me.LabelControl18.Name = "AptDateTextEdit"
        Me.LabelControl18.Size = New System.Drawing.Size(394, 13)
        Me.LabelControl18.TabIndex = 530
        Me.LabelControl18.Text = "Ngày bắt đầu"
        '
        'LabelControl17
        '
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(14, 397)
        Me.LabelControl17.Name = "LabelControl57"
        Me.LabelControl17.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl17.TabIndex = 529
        Me.LabelControl17.Text = "Nhân viên thực hiện"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(125, 394)
        Me.LookUpEdit1.Name = "AptEndDateDateEdit"
        Me.LookUpEdit1.Properties.BestFitRowCount = 100
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.DropDownRows = 8
        Me.LookUpEdit1.Properties.NullText = String.Empty
        Me.LookUpEdit1.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit1.Size = New System.Drawing.Size(275, 20)
        Me.LookUpEdit1.TabIndex = 528
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = ImageResources.GetBitmap0142()
        Me.PictureEdit1.Location = New System.Drawing.Point(240, 188)
        Me.PictureEdit1.Name = "AptRepIdLookUpEdit"
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(22, 20)
        Me.PictureEdit1.TabIndex = 522
        '
        'LabelControl16
        '
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.Location = New System.Drawing.Point(14, 422)
        Me.LabelControl16.Name = "AptEndDateTimeEdit"
        Me.LabelControl16.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl16.TabIndex = 521
        Me.LabelControl16.Text = "Nội dung chi"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(14, 321)
        Me.LabelControl1.Name = "LabelControl40"
        Me.LabelControl1.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl1.TabIndex = 152
        Me.LabelControl1.Text = "Địa chỉ KHách"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(125, 420)
        Me.MemoEdit1.Name = "DescriptionLabelControl"
        Me.MemoEdit1.Size = New System.Drawing.Size(283, 91)
        Me.MemoEdit1.TabIndex = 520
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(125, 318)
        Me.TextEdit1.Name = "AptDescriptionMemoEdit"
        Me.TextEdit1.Properties.MaxLength = 20
        Me.TextEdit1.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit1.TabIndex = 147
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(14, 295)
        Me.LabelControl2.Name = "AptStartTimeTextEdit"
        Me.LabelControl2.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl2.TabIndex = 151
        Me.LabelControl2.Text = "Giờ dự kiến bắt đầu"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(125, 292)
        Me.TextEdit2.Name = "AptStartDateDateEdit"
        Me.TextEdit2.Properties.MaxLength = 20
        Me.TextEdit2.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit2.TabIndex = 146
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(14, 269)
        Me.LabelControl3.Name = "AptEndTimeTextEdit"
        Me.LabelControl3.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl3.TabIndex = 150
        Me.LabelControl3.Text = "Ngày dự kiến kết"
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(125, 266)
        Me.TextEdit3.Name = "AptEndTimeDateEdit"
        Me.TextEdit3.Properties.MaxLength = 20
        Me.TextEdit3.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit3.TabIndex = 145
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(125, 344)
        Me.TextEdit4.Name = "Địa chỉ"
        Me.TextEdit4.Properties.MaxLength = 50
        Me.TextEdit4.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit4.TabIndex = 148
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(14, 347)
        Me.LabelControl4.Name = "AptReminderInfoLabel"
        Me.LabelControl4.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl4.TabIndex = 149
        Me.LabelControl4.Text = "Địa chỉ"
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(125, 136)
        Me.TextEdit5.Name = "AptReminderTimeTextEdit"
        Me.TextEdit5.Properties.MaxLength = 200
        Me.TextEdit5.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit5.TabIndex = 132
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(125, 240)
        Me.TextEdit6.Name = "AptReminderTimeEdit"
        Me.TextEdit6.Properties.MaxLength = 20
        Me.TextEdit6.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit6.TabIndex = 137
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(14, 243)
        Me.LabelControl5.Name = "CreatedDateTextEdit"
        Me.LabelControl5.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl5.TabIndex = 144
        Me.LabelControl5.Text = "Giá /h"
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(125, 214)
        Me.TextEdit7.Name = "CreatedDateEdit"
        Me.TextEdit7.Properties.MaxLength = 20
        Me.TextEdit7.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit7.TabIndex = 136
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(14, 217)
        Me.LabelControl6.Name = "MaterialIdTextEdit"
        Me.LabelControl6.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl6.TabIndex = 143
        Me.LabelControl6.Text = "SL dự kiến /h"
        '
        'TextEdit8
        '
        Me.TextEdit8.Location = New System.Drawing.Point(125, 188)
        Me.TextEdit8.Name = "LabelControl14"
        Me.TextEdit8.Properties.MaxLength = 20
        Me.TextEdit8.Size = New System.Drawing.Size(109, 20)
        ToolTipTitleItem1.Text = "test"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "dsadasdasdasdasd"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TextEdit8.SuperTip = SuperToolTip1
        Me.TextEdit8.TabIndex = 134
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(14, 191)
        Me.LabelControl7.Name = "CreatedStaffIdLookUpEdit"
        Me.LabelControl7.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl7.TabIndex = 142
        Me.LabelControl7.Text = "Mặt hàng"
        '
        'TextEdit9
        '
        Me.TextEdit9.Location = New System.Drawing.Point(125, 162)
        Me.TextEdit9.Name = "LabelControl3"
        Me.TextEdit9.Properties.MaxLength = 50
        Me.TextEdit9.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit9.TabIndex = 133
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(14, 165)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl8.TabIndex = 141
        Me.LabelControl8.Text = ""
        '
        'TextEdit10
        '
        Me.TextEdit10.Location = New System.Drawing.Point(125, 110)
        Me.TextEdit10.Name = "TextEdit10"
        Me.TextEdit10.Properties.MaxLength = 50
        Me.TextEdit10.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit10.TabIndex = 130
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(14, 113)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl9.TabIndex = 140
        Me.LabelControl9.Text = ""
        '
        'TextEdit11
        '
        Me.TextEdit11.Location = New System.Drawing.Point(125, 84)
        Me.TextEdit11.Name = "TextEdit11"
        Me.TextEdit11.Properties.MaxLength = 50
        Me.TextEdit11.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit11.TabIndex = 129
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(14, 139)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl10.TabIndex = 139
        Me.LabelControl10.Text = ""
        '
        'TextEdit12
        '
        Me.TextEdit12.Location = New System.Drawing.Point(125, 58)
        Me.TextEdit12.Name = "TextEdit12"
        Me.TextEdit12.Properties.MaxLength = 100
        Me.TextEdit12.Size = New System.Drawing.Size(232, 20)
        Me.TextEdit12.TabIndex = 128
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(14, 61)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl11.TabIndex = 138
        Me.LabelControl11.Text = ""
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(14, 87)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl12.TabIndex = 135
        Me.LabelControl12.Text = ""
        '
        'TextEdit13
        '
        Me.TextEdit13.Location = New System.Drawing.Point(125, 33)
        Me.TextEdit13.Name = "TextEdit13"
        Me.TextEdit13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit13.Properties.MaxLength = 200
        Me.TextEdit13.Size = New System.Drawing.Size(275, 20)
        Me.TextEdit13.TabIndex = 127
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl13.TabIndex = 131
        Me.LabelControl13.Text = ""
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.FirstButton)
        Me.GroupControl2.Controls.Add(Me.SecondButton)
        Me.GroupControl2.Controls.Add(Me.ThirdButton)
        Me.GroupControl2.Controls.Add(Me.FourthButton)
        Me.GroupControl2.Controls.Add(Me.FifthButton)
        Me.GroupControl2.Controls.Add(Me.SixthButton)
        Me.GroupControl2.Controls.Add(Me.SeventhButton)
        Me.GroupControl2.Controls.Add(Me.EighthButton)
        Me.GroupControl2.Controls.Add(Me.NinthButton)
        Me.GroupControl2.Controls.Add(Me.TenthButton)
        Me.GroupControl2.Controls.Add(Me.SecondLabel)
        Me.GroupControl2.Controls.Add(Me.SecondTextBox)
        Me.GroupControl2.Controls.Add(Me.ThirdCheckBox)
        Me.GroupControl2.Controls.Add(Me.LabelControl31)
        Me.GroupControl2.Controls.Add(Me.TextEdit26)
        Me.GroupControl2.Controls.Add(Me.FirstCheckBox)
        Me.GroupControl2.Controls.Add(Me.FirstLabel)
        Me.GroupControl2.Controls.Add(Me.FirstTextBox)
        Me.GroupControl2.Controls.Add(Me.SecondCheckBox)
        Me.GroupControl2.Controls.Add(Me.LabelControl28)
        Me.GroupControl2.Controls.Add(Me.LabelControl29)
        Me.GroupControl2.Controls.Add(Me.TextEdit23)
        Me.GroupControl2.Controls.Add(Me.TextEdit24)
        Me.GroupControl2.Controls.Add(Me.CheckEdit6)
        Me.GroupControl2.Controls.Add(Me.CheckEdit7)
        Me.GroupControl2.Controls.Add(Me.LabelControl20)
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.LabelControl22)
        Me.GroupControl2.Controls.Add(Me.LabelControl23)
        Me.GroupControl2.Controls.Add(Me.LabelControl24)
        Me.GroupControl2.Controls.Add(Me.TextEdit14)
        Me.GroupControl2.Controls.Add(Me.TextEdit15)
        Me.GroupControl2.Controls.Add(Me.TextEdit16)
        Me.GroupControl2.Controls.Add(Me.TextEdit17)
        Me.GroupControl2.Controls.Add(Me.CheckEdit5)
        Me.GroupControl2.Controls.Add(Me.TextEdit18)
        Me.GroupControl2.Controls.Add(Me.CheckEdit2)
        Me.GroupControl2.Controls.Add(Me.CheckEdit3)
        Me.GroupControl2.Controls.Add(Me.CheckEdit4)
        Me.GroupControl2.Controls.Add(Me.CheckEdit1)
        Me.GroupControl2.Location = New System.Drawing.Point(432, 32)
        Me.GroupControl2.Name = "GroupControl1"
        Me.GroupControl2.Size = New System.Drawing.Size(579, 230)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "1. KHÁCH HÀNG"
        '
        'FirstButton
        '
        Me.FirstButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstButton.Appearance.Options.UseFont = True
        Me.FirstButton.Location = New System.Drawing.Point(555, 205)
        Me.FirstButton.Name = "saveButton"
        Me.FirstButton.Size = New System.Drawing.Size(19, 15)
        Me.FirstButton.TabIndex = 572
        Me.FirstButton.Text = "..."
        Me.FirstButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'SecondButton
        '
        Me.SecondButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondButton.Appearance.Options.UseFont = True
        Me.SecondButton.Location = New System.Drawing.Point(555, 186)
        Me.SecondButton.Name = "CancelButton"
        Me.SecondButton.Size = New System.Drawing.Size(19, 15)
        Me.SecondButton.TabIndex = 571
        Me.SecondButton.Text = "..."
        Me.SecondButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'ThirdButton
        '
        Me.ThirdButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirdButton.Appearance.Options.UseFont = True
        Me.ThirdButton.Location = New System.Drawing.Point(555, 165)
        Me.ThirdButton.Name = "CCCDTextEdit"
        Me.ThirdButton.Size = New System.Drawing.Size(19, 15)
        Me.ThirdButton.TabIndex = 570
        Me.ThirdButton.Text = "..."
        Me.ThirdButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'FourthButton
        '
        Me.FourthButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourthButton.Appearance.Options.UseFont = True
        Me.FourthButton.Location = New System.Drawing.Point(555, 145)
        Me.FourthButton.Name = "CCCDLabelControl"
        Me.FourthButton.Size = New System.Drawing.Size(19, 15)
        Me.FourthButton.TabIndex = 569
        Me.FourthButton.Text = "..."
        Me.FourthButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'FifthButton
        '
        Me.FifthButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifthButton.Appearance.Options.UseFont = True
        Me.FifthButton.Location = New System.Drawing.Point(555, 125)
        Me.FifthButton.Name = "PhoneTextEdit"
        Me.FifthButton.Size = New System.Drawing.Size(19, 15)
        Me.FifthButton.TabIndex = 568
        Me.FifthButton.Text = "..."
        Me.FifthButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'SixthButton
        '
        Me.SixthButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixthButton.Appearance.Options.UseFont = True
        Me.SixthButton.Location = New System.Drawing.Point(555, 107)
        Me.SixthButton.Name = "PhoneLabelControl"
        Me.SixthButton.Size = New System.Drawing.Size(19, 15)
        Me.SixthButton.TabIndex = 567
        Me.SixthButton.Text = "..."
        Me.SixthButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'SeventhButton
        '
        Me.SeventhButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventhButton.Appearance.Options.UseFont = True
        Me.SeventhButton.Location = New System.Drawing.Point(555, 87)
        Me.SeventhButton.Name = "LabelControl23"
        Me.SeventhButton.Size = New System.Drawing.Size(19, 15)
        Me.SeventhButton.TabIndex = 566
        Me.SeventhButton.Text = "..."
        Me.SeventhButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'EighthButton
        '
        Me.EighthButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EighthButton.Appearance.Options.UseFont = True
        Me.EighthButton.Location = New System.Drawing.Point(555, 67)
        Me.EighthButton.Name = "LookUpEdit2"
        Me.EighthButton.Size = New System.Drawing.Size(19, 15)
        Me.EighthButton.TabIndex = 565
        Me.EighthButton.Text = "..."
        Me.EighthButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'NinthButton
        '
        Me.NinthButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NinthButton.Appearance.Options.UseFont = True
        Me.NinthButton.Location = New System.Drawing.Point(555, 49)
        Me.NinthButton.Name = "EmailHyperLinkEdit"
        Me.NinthButton.Size = New System.Drawing.Size(19, 15)
        Me.NinthButton.TabIndex = 564
        Me.NinthButton.Text = "..."
        Me.NinthButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'TenthButton
        '
        Me.TenthButton.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TenthButton.Appearance.Options.UseFont = True
        Me.TenthButton.Location = New System.Drawing.Point(555, 27)
        Me.TenthButton.Name = "LabelControl1"
        Me.TenthButton.Size = New System.Drawing.Size(19, 15)
        Me.TenthButton.TabIndex = 563
        Me.TenthButton.Text = "..."
        Me.TenthButton.ToolTip = "Chuyển sang phần khách hàng"
        '
        'SecondLabel
        '
        Me.SecondLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondLabel.Appearance.Options.UseForeColor = True
        Me.SecondLabel.Appearance.Options.UseTextOptions = True
        Me.SecondLabel.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.SecondLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SecondLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondLabel.Location = New System.Drawing.Point(228, 207)
        Me.SecondLabel.Name = "TextEdit1"
        Me.SecondLabel.Size = New System.Drawing.Size(323, 13)
        Me.SecondLabel.TabIndex = 541
        '
        'SecondTextBox
        '
        Me.SecondTextBox.EditValue = "Nhập số điện thoại"
        Me.SecondTextBox.Location = New System.Drawing.Point(166, 205)
        Me.SecondTextBox.Name = "SMSCheckEdit"
        Me.SecondTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondTextBox.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondTextBox.Properties.Appearance.Options.UseFont = True
        Me.SecondTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondTextBox.Properties.Mask.BeepOnError = True
        Me.SecondTextBox.Properties.Mask.EditMask = "n0"
        Me.SecondTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SecondTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondTextBox.Properties.NullText = " "
        Me.SecondTextBox.Properties.ReadOnly = True
        Me.SecondTextBox.Properties.ValidateOnEnterKey = True
        Me.SecondTextBox.Size = New System.Drawing.Size(56, 20)
        Me.SecondTextBox.TabIndex = 540
        Me.SecondTextBox.Visible = False
        '
        'ThirdCheckBox
        '
        Me.ThirdCheckBox.Location = New System.Drawing.Point(5, 205)
        Me.ThirdCheckBox.Name = "LookUpEdit1"
        Me.ThirdCheckBox.Properties.Caption = "SMS"
        Me.ThirdCheckBox.Size = New System.Drawing.Size(155, 20)
        Me.ThirdCheckBox.TabIndex = 539
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.Appearance.Options.UseTextOptions = True
        Me.LabelControl31.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl31.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl31.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl31.Location = New System.Drawing.Point(228, 186)
        Me.LabelControl31.Name = "HyperLinkEdit1"
        Me.LabelControl31.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl31.TabIndex = 538
        '
        'TextEdit26
        '
        Me.TextEdit26.EditValue = "Nhập số điện thoại"
        Me.TextEdit26.Location = New System.Drawing.Point(166, 184)
        Me.TextEdit26.Name = "EmailTextEdit"
        Me.TextEdit26.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit26.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit26.Properties.Appearance.Options.UseFont = True
        Me.TextEdit26.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit26.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit26.Properties.Mask.BeepOnError = True
        Me.TextEdit26.Properties.Mask.EditMask = "n0"
        Me.TextEdit26.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit26.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit26.Properties.NullText = " "
        Me.TextEdit26.Properties.ReadOnly = True
        Me.TextEdit26.Properties.ValidateOnEnterKey = True
        Me.TextEdit26.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit26.TabIndex = 537
        Me.TextEdit26.Visible = False
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox.Location = New System.Drawing.Point(5, 184)
        Me.FirstCheckBox.Name = "LookUpEdit4"
        Me.FirstCheckBox.Properties.Caption = "Email"
        Me.FirstCheckBox.Size = New System.Drawing.Size(155, 20)
        Me.FirstCheckBox.TabIndex = 536
        '
        'FirstLabel
        '
        Me.FirstLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FirstLabel.Appearance.Options.UseForeColor = True
        Me.FirstLabel.Appearance.Options.UseTextOptions = True
        Me.FirstLabel.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.FirstLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.FirstLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstLabel.Location = New System.Drawing.Point(228, 168)
        Me.FirstLabel.Name = "LabelControl26"
        Me.FirstLabel.Size = New System.Drawing.Size(323, 13)
        Me.FirstLabel.TabIndex = 535
        '
        'FirstTextBox
        '
        Me.FirstTextBox.EditValue = "Nhập số điện thoại"
        Me.FirstTextBox.Location = New System.Drawing.Point(166, 164)
        Me.FirstTextBox.Name = "LabelControl27"
        Me.FirstTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirstTextBox.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstTextBox.Properties.Appearance.Options.UseFont = True
        Me.FirstTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FirstTextBox.Properties.Mask.BeepOnError = True
        Me.FirstTextBox.Properties.Mask.EditMask = "n0"
        Me.FirstTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FirstTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FirstTextBox.Properties.NullText = " "
        Me.FirstTextBox.Properties.ReadOnly = True
        Me.FirstTextBox.Properties.ValidateOnEnterKey = True
        Me.FirstTextBox.Size = New System.Drawing.Size(56, 20)
        Me.FirstTextBox.TabIndex = 534
        Me.FirstTextBox.Visible = False
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.Location = New System.Drawing.Point(5, 165)
        Me.SecondCheckBox.Name = "LabelControl28"
        Me.SecondCheckBox.Properties.Caption = "Thẻ CMND"
        Me.SecondCheckBox.Size = New System.Drawing.Size(155, 20)
        Me.SecondCheckBox.TabIndex = 533
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl28.Appearance.Options.UseForeColor = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl28.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl28.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl28.Location = New System.Drawing.Point(228, 147)
        Me.LabelControl28.Name = "LabelControl29"
        Me.LabelControl28.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl28.TabIndex = 532
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Appearance.Options.UseTextOptions = True
        Me.LabelControl29.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl29.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl29.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl29.Location = New System.Drawing.Point(228, 127)
        Me.LabelControl29.Name = "TextEdit7"
        Me.LabelControl29.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl29.TabIndex = 531
        '
        'TextEdit23
        '
        Me.TextEdit23.EditValue = "Nhập số điện thoại"
        Me.TextEdit23.Location = New System.Drawing.Point(166, 144)
        Me.TextEdit23.Name = "TextEdit8"
        Me.TextEdit23.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit23.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit23.Properties.Appearance.Options.UseFont = True
        Me.TextEdit23.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit23.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit23.Properties.Mask.BeepOnError = True
        Me.TextEdit23.Properties.Mask.EditMask = "n0"
        Me.TextEdit23.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit23.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit23.Properties.NullText = " "
        Me.TextEdit23.Properties.ReadOnly = True
        Me.TextEdit23.Properties.ValidateOnEnterKey = True
        Me.TextEdit23.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit23.TabIndex = 530
        Me.TextEdit23.Visible = False
        '
        'TextEdit24
        '
        Me.TextEdit24.EditValue = "Nhập số điện thoại"
        Me.TextEdit24.Location = New System.Drawing.Point(166, 124)
        Me.TextEdit24.Name = "AptYearEdit"
        Me.TextEdit24.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit24.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit24.Properties.Appearance.Options.UseFont = True
        Me.TextEdit24.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit24.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit24.Properties.Mask.BeepOnError = True
        Me.TextEdit24.Properties.Mask.EditMask = "n0"
        Me.TextEdit24.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit24.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit24.Properties.NullText = " "
        Me.TextEdit24.Properties.ReadOnly = True
        Me.TextEdit24.Properties.ValidateOnEnterKey = True
        Me.TextEdit24.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit24.TabIndex = 529
        Me.TextEdit24.Visible = False
        '
        'CheckEdit6
        '
        Me.CheckEdit6.Location = New System.Drawing.Point(5, 144)
        Me.CheckEdit6.Name = "AptMonthEdit"
        Me.CheckEdit6.Properties.Caption = "Số điện thoại"
        Me.CheckEdit6.Size = New System.Drawing.Size(155, 20)
        Me.CheckEdit6.TabIndex = 528
        '
        'CheckEdit7
        '
        Me.CheckEdit7.Location = New System.Drawing.Point(5, 124)
        Me.CheckEdit7.Name = "CountryHyperLinkEdit"
        Me.CheckEdit7.Properties.Caption = "203.0.113.8"
        Me.CheckEdit7.Size = New System.Drawing.Size(155, 20)
        Me.CheckEdit7.TabIndex = 527
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl20.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.Location = New System.Drawing.Point(228, 107)
        Me.LabelControl20.Name = "LocationHyperLinkEdit"
        Me.LabelControl20.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl20.TabIndex = 526
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl21.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl21.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl21.Location = New System.Drawing.Point(228, 88)
        Me.LabelControl21.Name = "Rep"
        Me.LabelControl21.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl21.TabIndex = 525
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl22.Appearance.Options.UseForeColor = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl22.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl22.Location = New System.Drawing.Point(228, 69)
        Me.LabelControl22.Name = "CustomerHyperLinkEdit"
        Me.LabelControl22.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl22.TabIndex = 524
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl23.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl23.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl23.Location = New System.Drawing.Point(228, 50)
        Me.LabelControl23.Name = "LabelControl32"
        Me.LabelControl23.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl23.TabIndex = 523
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl24.Appearance.Options.UseForeColor = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.LabelControl24.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Location = New System.Drawing.Point(228, 28)
        Me.LabelControl24.Name = "DisplayRefreshLabel1"
        Me.LabelControl24.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl24.TabIndex = 522
        '
        'TextEdit14
        '
        Me.TextEdit14.EditValue = "Nhập số điện thoại"
        Me.TextEdit14.Location = New System.Drawing.Point(166, 104)
        Me.TextEdit14.Name = "SaleOrderHyperLinkEdit"
        Me.TextEdit14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit14.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit14.Properties.Appearance.Options.UseFont = True
        Me.TextEdit14.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit14.Properties.Mask.BeepOnError = True
        Me.TextEdit14.Properties.Mask.EditMask = "n0"
        Me.TextEdit14.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit14.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit14.Properties.NullText = " "
        Me.TextEdit14.Properties.ReadOnly = True
        Me.TextEdit14.Properties.ValidateOnEnterKey = True
        Me.TextEdit14.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit14.TabIndex = 102
        Me.TextEdit14.Visible = False
        '
        'TextEdit15
        '
        Me.TextEdit15.EditValue = "Nhập số điện thoại"
        Me.TextEdit15.Location = New System.Drawing.Point(166, 84)
        Me.TextEdit15.Name = "TextEdit6707"
        Me.TextEdit15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit15.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit15.Properties.Appearance.Options.UseFont = True
        Me.TextEdit15.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit15.Properties.Mask.BeepOnError = True
        Me.TextEdit15.Properties.Mask.EditMask = "n0"
        Me.TextEdit15.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit15.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit15.Properties.NullText = " "
        Me.TextEdit15.Properties.ReadOnly = True
        Me.TextEdit15.Properties.ValidateOnEnterKey = True
        Me.TextEdit15.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit15.TabIndex = 101
        Me.TextEdit15.Visible = False
        '
        'TextEdit16
        '
        Me.TextEdit16.EditValue = "Nhập số điện thoại"
        Me.TextEdit16.Location = New System.Drawing.Point(166, 64)
        Me.TextEdit16.Name = "TextEdit87685"
        Me.TextEdit16.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit16.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit16.Properties.Appearance.Options.UseFont = True
        Me.TextEdit16.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit16.Properties.Mask.BeepOnError = True
        Me.TextEdit16.Properties.Mask.EditMask = "n0"
        Me.TextEdit16.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit16.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit16.Properties.NullText = " "
        Me.TextEdit16.Properties.ReadOnly = True
        Me.TextEdit16.Properties.ValidateOnEnterKey = True
        Me.TextEdit16.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit16.TabIndex = 100
        Me.TextEdit16.Visible = False
        '
        'TextEdit17
        '
        Me.TextEdit17.EditValue = "Nhập số điện thoại"
        Me.TextEdit17.Location = New System.Drawing.Point(166, 44)
        Me.TextEdit17.Name = "TextEdit65"
        Me.TextEdit17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit17.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit17.Properties.Appearance.Options.UseFont = True
        Me.TextEdit17.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit17.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit17.Properties.Mask.BeepOnError = True
        Me.TextEdit17.Properties.Mask.EditMask = "n0"
        Me.TextEdit17.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit17.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit17.Properties.NullText = " "
        Me.TextEdit17.Properties.ReadOnly = True
        Me.TextEdit17.Properties.ValidateOnEnterKey = True
        Me.TextEdit17.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit17.TabIndex = 99
        Me.TextEdit17.Visible = False
        '
        'CheckEdit5
        '
        Me.CheckEdit5.EditValue = True
        Me.CheckEdit5.Location = New System.Drawing.Point(5, 25)
        Me.CheckEdit5.Name = "TextEdit64"
        Me.CheckEdit5.Properties.Caption = "Chưa xong"
        Me.CheckEdit5.Properties.ReadOnly = True
        Me.CheckEdit5.Size = New System.Drawing.Size(155, 20)
        Me.CheckEdit5.TabIndex = 98
        '
        'TextEdit18
        '
        Me.TextEdit18.EditValue = "Nhập số điện thoại"
        Me.TextEdit18.Location = New System.Drawing.Point(166, 24)
        Me.TextEdit18.Name = "CheckTextEdit"
        Me.TextEdit18.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit18.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit18.Properties.Appearance.Options.UseFont = True
        Me.TextEdit18.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit18.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit18.Properties.Mask.BeepOnError = True
        Me.TextEdit18.Properties.Mask.EditMask = "n0"
        Me.TextEdit18.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit18.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit18.Properties.NullText = " "
        Me.TextEdit18.Properties.ReadOnly = True
        Me.TextEdit18.Properties.ValidateOnEnterKey = True
        Me.TextEdit18.Size = New System.Drawing.Size(56, 20)
        Me.TextEdit18.TabIndex = 97
        Me.TextEdit18.Visible = False
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(5, 104)
        Me.CheckEdit2.Name = "StockHyperLinkEdit"
        Me.CheckEdit2.Properties.Caption = "7
"
        Me.CheckEdit2.Size = New System.Drawing.Size(155, 20)
        Me.CheckEdit2.TabIndex = 3
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(5, 84)
        Me.CheckEdit3.Name = "AssignRepCheckEdit"
        Me.CheckEdit3.Properties.Caption = "Kiểm tra"
        Me.CheckEdit3.Size = New System.Drawing.Size(155, 20)
        Me.CheckEdit3.TabIndex = 2
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(5, 65)
        Me.CheckEdit4.Name = "YPrice"
        Me.CheckEdit4.Properties.Caption = "Hủy"
        Me.CheckEdit4.Size = New System.Drawing.Size(155, 20)
        ToolTipTitleItem2.Text = "test"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "dsadasdasdasdasd"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CheckEdit4.SuperTip = SuperToolTip2
        Me.CheckEdit4.TabIndex = 1
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(5, 45)
        Me.CheckEdit1.Name = "SaleHyperLinkEdit"
        Me.CheckEdit1.Properties.Caption = "Chuyển phần bán"
        Me.CheckEdit1.Size = New System.Drawing.Size(155, 20)
        ToolTipTitleItem3.Text = "test"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "dsadasdasdasdasd"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CheckEdit1.SuperTip = SuperToolTip3
        Me.CheckEdit1.TabIndex = 0
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(26, 9)
        Me.LabelControl14.Name = "LabelControl54"
        Me.LabelControl14.Size = New System.Drawing.Size(151, 13)
        Me.LabelControl14.TabIndex = 10
        Me.LabelControl14.Text = "4. DỊCH VỤ"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.Location = New System.Drawing.Point(192, 7)
        Me.LabelControl15.Name = "TextEdit2354"
        Me.LabelControl15.Size = New System.Drawing.Size(7, 16)
        Me.LabelControl15.TabIndex = 11
        Me.LabelControl15.Text = " "
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = ImageResources.LoadBitmap121()
        Me.SimpleButton1.Location = New System.Drawing.Point(753, 365)
        Me.SimpleButton1.Name = "TextEdit6788"
        Me.SimpleButton1.Size = New System.Drawing.Size(236, 39)
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.Text = "THOÁT"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseForeColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl19.Location = New System.Drawing.Point(567, 275)
        Me.LabelControl19.Name = "LabelControl9"
        Me.LabelControl19.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl19.TabIndex = 531
        Me.LabelControl19.Text = "Loại mặt hàng"
        Me.LabelControl19.Visible = False
        '
        'TextEdit19
        '
        Me.TextEdit19.EditValue = "Nhập số điện thoại"
        Me.TextEdit19.Location = New System.Drawing.Point(644, 270)
        Me.TextEdit19.Name = "TextEdit5"
        Me.TextEdit19.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit19.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit19.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextEdit19.Properties.Appearance.Options.UseFont = True
        Me.TextEdit19.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit19.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit19.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit19.Properties.Mask.BeepOnError = True
        Me.TextEdit19.Properties.Mask.EditMask = "n0"
        Me.TextEdit19.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit19.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit19.Properties.NullText = " "
        Me.TextEdit19.Properties.ReadOnly = True
        Me.TextEdit19.Properties.ValidateOnEnterKey = True
        Me.TextEdit19.Size = New System.Drawing.Size(80, 22)
        Me.TextEdit19.TabIndex = 103
        Me.TextEdit19.Visible = False
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = ImageResources.GetBitmap402()
        Me.PictureEdit2.Location = New System.Drawing.Point(701, 552)
        Me.PictureEdit2.Name = "PictureEdit1"
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit2.Size = New System.Drawing.Size(197, 72)
        Me.PictureEdit2.TabIndex = 532
        Me.PictureEdit2.TabStop = True
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = ImageResources.GetPreviousBitmap()
        Me.PictureEdit3.Location = New System.Drawing.Point(436, 551)
        Me.PictureEdit3.Name = "LabelControl13"
        Me.PictureEdit3.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit3.Size = New System.Drawing.Size(259, 72)
        Me.PictureEdit3.TabIndex = 533
        Me.PictureEdit3.TabStop = True
        '
        'PictureEdit4
        '
        Me.PictureEdit4.EditValue = ImageResources.GetBitmap0762()
        Me.PictureEdit4.Location = New System.Drawing.Point(904, 552)
        Me.PictureEdit4.Name = "TextEdit10"
        Me.PictureEdit4.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit4.Size = New System.Drawing.Size(66, 72)
        Me.PictureEdit4.TabIndex = 534
        Me.PictureEdit4.TabStop = True
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.GridControl1)
        Me.GroupControl3.Location = New System.Drawing.Point(434, 413)
        Me.GroupControl3.Name = "PictureEdit2"
        Me.GroupControl3.Size = New System.Drawing.Size(581, 132)
        Me.GroupControl3.TabIndex = 535
        Me.GroupControl3.Text = "Lịch sử mua hàng"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(577, 107)
        Me.GridControl1.TabIndex = 14
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Location = New System.Drawing.Point(454, 275)
        Me.LabelControl25.Name = "LabelControl90"
        Me.LabelControl25.Size = New System.Drawing.Size(92, 13)
        ToolTipTitleItem4.Text = "test"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "dsadasdasdasdasd"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Giá KG"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.LabelControl25.SuperTip = SuperToolTip4
        Me.LabelControl25.TabIndex = 532
        Me.LabelControl25.Text = "Đơn vị tính tiền"
        Me.LabelControl25.Visible = False
        '
        'TextEdit20
        '
        Me.TextEdit20.Location = New System.Drawing.Point(454, 298)
        Me.TextEdit20.Name = "TextEdit61"
        Me.TextEdit20.Properties.MaxLength = 8
        Me.TextEdit20.Size = New System.Drawing.Size(92, 20)
        Me.TextEdit20.TabIndex = 531
        Me.TextEdit20.Visible = False
        '
        'TextEdit21
        '
        Me.TextEdit21.EditValue = "Nhập số điện thoại"
        Me.TextEdit21.Location = New System.Drawing.Point(644, 298)
        Me.TextEdit21.Name = "TextEdit678"
        Me.TextEdit21.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit21.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit21.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextEdit21.Properties.Appearance.Options.UseFont = True
        Me.TextEdit21.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit21.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit21.Properties.Mask.BeepOnError = True
        Me.TextEdit21.Properties.Mask.EditMask = "n0"
        Me.TextEdit21.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit21.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit21.Properties.NullText = " "
        Me.TextEdit21.Properties.ReadOnly = True
        Me.TextEdit21.Properties.ValidateOnEnterKey = True
        Me.TextEdit21.Size = New System.Drawing.Size(80, 22)
        Me.TextEdit21.TabIndex = 536
        Me.TextEdit21.Visible = False
        '
        'TextEdit22
        '
        Me.TextEdit22.EditValue = "Nhập số điện thoại"
        Me.TextEdit22.Location = New System.Drawing.Point(644, 382)
        Me.TextEdit22.Name = "TextEdit345"
        Me.TextEdit22.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit22.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit22.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit22.Properties.Appearance.Options.UseFont = True
        Me.TextEdit22.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit22.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit22.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit22.Properties.Mask.BeepOnError = True
        Me.TextEdit22.Properties.Mask.EditMask = "n0"
        Me.TextEdit22.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit22.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit22.Properties.NullText = " "
        Me.TextEdit22.Properties.ReadOnly = True
        Me.TextEdit22.Properties.ValidateOnEnterKey = True
        Me.TextEdit22.Size = New System.Drawing.Size(80, 22)
        Me.TextEdit22.TabIndex = 537
        Me.TextEdit22.Visible = False
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl26.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseForeColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(522, 385)
        Me.LabelControl26.Name = "LabelControl17"
        Me.LabelControl26.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl26.TabIndex = 538
        Me.LabelControl26.Text = "Thay đổi giá chung:"
        Me.LabelControl26.Visible = False
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl27.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseForeColor = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.Location = New System.Drawing.Point(567, 301)
        Me.LabelControl27.Name = "LabelControl19"
        Me.LabelControl27.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl27.TabIndex = 539
        Me.LabelControl27.Text = "Trọng lượng"
        Me.LabelControl27.Visible = False
        '
        'RadioGroup1
        '
        Me.RadioGroup1.EditValue = CType(0, Byte)
        Me.RadioGroup1.Location = New System.Drawing.Point(801, 273)
        Me.RadioGroup1.Name = "StockRadioGroup"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Byte), "Làm uống"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Byte), "Tự lấy")})
        Me.RadioGroup1.Size = New System.Drawing.Size(146, 33)
        Me.RadioGroup1.TabIndex = 546
        '
        'TextEdit25
        '
        Me.TextEdit25.Location = New System.Drawing.Point(376, 6)
        Me.TextEdit25.Name = "TextEdit3"
        Me.TextEdit25.Properties.MaxLength = 10
        Me.TextEdit25.Size = New System.Drawing.Size(52, 20)
        Me.TextEdit25.TabIndex = 547
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(282, 9)
        Me.LabelControl30.Name = "TextEdit23"
        Me.LabelControl30.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl30.TabIndex = 548
        Me.LabelControl30.Text = "Ngày hết hạn"
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.EditValue = "Nhập số điện thoại"
        Me.ThirdTextBox.Location = New System.Drawing.Point(644, 326)
        Me.ThirdTextBox.Name = "AptReminderInfoTextEdit2"
        Me.ThirdTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirdTextBox.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirdTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ThirdTextBox.Properties.Appearance.Options.UseFont = True
        Me.ThirdTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.ThirdTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirdTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ThirdTextBox.Properties.Mask.BeepOnError = True
        Me.ThirdTextBox.Properties.Mask.EditMask = "n0"
        Me.ThirdTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ThirdTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ThirdTextBox.Properties.NullText = " "
        Me.ThirdTextBox.Properties.ReadOnly = True
        Me.ThirdTextBox.Properties.ValidateOnEnterKey = True
        Me.ThirdTextBox.Size = New System.Drawing.Size(80, 22)
        Me.ThirdTextBox.TabIndex = 549
        Me.ThirdTextBox.Visible = False
        '
        'HoursLabel
        '
        Me.HoursLabel.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HoursLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.HoursLabel.Appearance.Options.UseFont = True
        Me.HoursLabel.Appearance.Options.UseForeColor = True
        Me.HoursLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HoursLabel.Location = New System.Drawing.Point(567, 331)
        Me.HoursLabel.Name = "LabelControl39"
        Me.HoursLabel.Size = New System.Drawing.Size(26, 13)
        Me.HoursLabel.TabIndex = 550
        Me.HoursLabel.Text = "1.0 h"
        Me.HoursLabel.Visible = False
        '
        'ValueTextBox
        '
        Me.ValueTextBox.EditValue = "Nhập số điện thoại"
        Me.ValueTextBox.Location = New System.Drawing.Point(644, 354)
        Me.ValueTextBox.Name = "TextEdit6"
        Me.ValueTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueTextBox.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ValueTextBox.Properties.Appearance.Options.UseFont = True
        Me.ValueTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.ValueTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ValueTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValueTextBox.Properties.Mask.BeepOnError = True
        Me.ValueTextBox.Properties.Mask.EditMask = "n0"
        Me.ValueTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ValueTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueTextBox.Properties.NullText = " "
        Me.ValueTextBox.Properties.ReadOnly = True
        Me.ValueTextBox.Properties.ValidateOnEnterKey = True
        Me.ValueTextBox.Size = New System.Drawing.Size(80, 22)
        Me.ValueTextBox.TabIndex = 551
        Me.ValueTextBox.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusLabel.Appearance.Options.UseFont = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(522, 359)
        Me.StatusLabel.Name = "LabelControl4"
        Me.StatusLabel.Size = New System.Drawing.Size(110, 13)
        ToolTipTitleItem6.Text = "test"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "dsadasdasdasdasd"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Giá KG"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.StatusLabel.SuperTip = SuperToolTip5
        Me.StatusLabel.TabIndex = 568
        Me.StatusLabel.Text = "Giá Ngày khuyến mãi"
        Me.StatusLabel.Visible = False
        '
        'FourthCheckBox
        '
        Me.FourthCheckBox.Location = New System.Drawing.Point(753, 339)
        Me.FourthCheckBox.Name = "LabelControl21"
        Me.FourthCheckBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FourthCheckBox.Properties.Appearance.Options.UseForeColor = True
        Me.FourthCheckBox.Properties.Caption = "Rows"
        Me.FourthCheckBox.Size = New System.Drawing.Size(236, 20)
        ToolTipTitleItem8.Text = "test"
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.FourthCheckBox.SuperTip = SuperToolTip6
        Me.FourthCheckBox.TabIndex = 569
        '
        'FifthCheckBox
        '
        Me.FifthCheckBox.Location = New System.Drawing.Point(753, 313)
        Me.FifthCheckBox.Name = "LabelControl31"
        Me.FifthCheckBox.Properties.Caption = "Hạn sử dụng"
        Me.FifthCheckBox.Size = New System.Drawing.Size(236, 20)
        ToolTipTitleItem9.Text = "test"
        ToolTipItem7.Text = "Copy Selected Lines To Clipboard"
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipItem8)
        Me.FifthCheckBox.SuperTip = SuperToolTip7
        Me.FifthCheckBox.TabIndex = 570
        '
        'MainForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 625)
        Me.Controls.Add(Me.FifthCheckBox)
        Me.Controls.Add(Me.FourthCheckBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ValueTextBox)
        Me.Controls.Add(Me.HoursLabel)
        Me.Controls.Add(Me.ThirdTextBox)
        Me.Controls.Add(Me.LabelControl30)
        Me.Controls.Add(Me.TextEdit25)
        Me.Controls.Add(Me.RadioGroup1)
        Me.Controls.Add(Me.LabelControl27)
        Me.Controls.Add(Me.TextEdit22)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.TextEdit21)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.TextEdit20)
        Me.Controls.Add(Me.PictureEdit4)
        Me.Controls.Add(Me.PictureEdit3)
        Me.Controls.Add(Me.PictureEdit2)
        Me.Controls.Add(Me.TextEdit19)
        Me.Controls.Add(Me.LabelControl19)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("BEAKPDATA.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "BEAKPDATA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kết quả giờ doanh thu"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TitleTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
