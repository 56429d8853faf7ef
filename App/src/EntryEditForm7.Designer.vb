Partial Class EntryEditForm7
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm7))
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetEnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetLookUpEdit33 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetLabel34 = New DevExpress.XtraEditors.LabelControl()
        Me.GetWinLabel32 = New System.Windows.Forms.Label()
        Me.GetWinLabel31 = New System.Windows.Forms.Label()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel27 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel29 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel17 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit16 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetGroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GetLabel12 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.BarcodePrintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel9 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.GetPictureEdit14 = New DevExpress.XtraEditors.PictureEdit()
        Me.GetLabel11 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.PictureEdit15 = New DevExpress.XtraEditors.PictureEdit()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GetStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PercentLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel36 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel37 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel38 = New DevExpress.XtraEditors.LabelControl()
        Me.NameHeaderLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSimpleButton41 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit42 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel43 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit44 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSearchLookUpEdit45 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GetGridView46 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetLabel47 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel24 = New DevExpress.XtraEditors.LabelControl()
        Me.PercentLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchLookUpEdit4 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CaptionLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        Me.SearchLookUpEdit3 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSeparatorControl48 = New DevExpress.XtraEditors.SeparatorControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GetLabel49 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel50 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel51 = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel53 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit54 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSimpleButton55 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit56 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel57 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit58 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSearchLookUpEdit59 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GetGridView60 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetLabel61 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel4 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel62 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetLabel63 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel64 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel65 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel66 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit67 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSimpleButton68 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabel70 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GetLookupGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TypeLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel21 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel22 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel19 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.PercentLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchLookUpEdit5 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptionLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLookUpEdit2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLookUpEdit1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.AreaExpirationLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSeparatorTop = New DevExpress.XtraEditors.SeparatorControl()
        Me.GetSeparatorMiddle = New DevExpress.XtraEditors.SeparatorControl()
        Me.GetSeparatorBottom = New DevExpress.XtraEditors.SeparatorControl()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.OriginLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TimeEdit1 = New DevExpress.XtraEditors.TimeEdit()
        Me.GetErrorProvider23 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage.SuspendLayout()
        CType(Me.GetEnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLookUpEdit33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroupControl5.SuspendLayout()
        CType(Me.GetCheckEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPictureEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCheckEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GetSortLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit42.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSearchLookUpEdit45.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridView46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSeparatorControl48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GetTextEdit54.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit56.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit58.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSearchLookUpEdit59.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridView60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit67.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit69.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextEdit71.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLookupGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSeparatorTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSeparatorMiddle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSeparatorBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetErrorProvider23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "XtraTabControl1"
        Me.TabControl.SelectedTabPage = Me.TabPage
        Me.TabControl.Size = New System.Drawing.Size(858, 680)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage})
        '
        'TabPage
        '
        Me.TabPage.Controls.Add(Me.GetEnableCheck)
        Me.TabPage.Controls.Add(Me.GetLookUpEdit33)
        Me.TabPage.Controls.Add(Me.GetLabel34)
        Me.TabPage.Controls.Add(Me.GetWinLabel32)
        Me.TabPage.Controls.Add(Me.GetWinLabel31)
        Me.TabPage.Controls.Add(Me.CodeEdit)
        Me.TabPage.Controls.Add(Me.GetLabel27)
        Me.TabPage.Controls.Add(Me.GetTextEdit28)
        Me.TabPage.Controls.Add(Me.GetLabel29)
        Me.TabPage.Controls.Add(Me.GetTextEdit30)
        Me.TabPage.Controls.Add(Me.GetLabel17)
        Me.TabPage.Controls.Add(Me.CheckEdit16)
        Me.TabPage.Controls.Add(Me.GetGroupControl5)
        Me.TabPage.Controls.Add(Me.SimpleButton9)
        Me.TabPage.Controls.Add(Me.GroupControl2)
        Me.TabPage.Controls.Add(Me.RefreshButton)
        Me.TabPage.Controls.Add(Me.GroupControl1)
        Me.TabPage.Controls.Add(Me.LookUpEdit2)
        Me.TabPage.Controls.Add(Me.LookUpEdit3)
        Me.TabPage.Controls.Add(Me.LabelControl3)
        Me.TabPage.Controls.Add(Me.OriginLabel)
        Me.TabPage.Controls.Add(Me.DateEdit1)
        Me.TabPage.Controls.Add(Me.LabelControl1)
        Me.TabPage.Controls.Add(Me.TimeEdit1)
        Me.TabPage.Name = "XtraTabPage1"
        Me.TabPage.Size = New System.Drawing.Size(856, 655)
        Me.TabPage.Text = "Medicine_Info"
        '
        'GetEnableCheck
        '
        Me.GetEnableCheck.EditValue = True
        Me.GetEnableCheck.Location = New System.Drawing.Point(429, 624)
        Me.GetEnableCheck.Name = "CheckEdit9"
        Me.GetEnableCheck.Properties.Caption = "Selling allowed to Patents"
        Me.GetEnableCheck.Size = New System.Drawing.Size(272, 20)
        ToolTipTitleItem1.Text = "Refresh List"
        ToolTipItem1.Text = "If Medicine won't to selling to Patents select this Item"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetEnableCheck.SuperTip = SuperToolTip1
        Me.GetEnableCheck.TabIndex = 599
        '
        'GetLookUpEdit33
        '
        Me.GetLookUpEdit33.Location = New System.Drawing.Point(429, 579)
        Me.GetLookUpEdit33.Name = "Container11"
        Me.GetLookUpEdit33.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetLookUpEdit33.Properties.DropDownRows = 10
        Me.GetLookUpEdit33.Properties.NullText = ""
        Me.GetLookUpEdit33.Size = New System.Drawing.Size(204, 20)
        ToolTipTitleItem2.Text = "Refresh List"
        ToolTipItem2.Text = "ToolTips for Form"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.GetLookUpEdit33.SuperTip = SuperToolTip2
        Me.GetLookUpEdit33.TabIndex = 598
        '
        'GetLabel34
        '
        Me.GetLabel34.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel34.Appearance.Options.UseForeColor = True
        Me.GetLabel34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel34.Location = New System.Drawing.Point(434, 562)
        Me.GetLabel34.Name = "LabelControl48"
        Me.GetLabel34.Size = New System.Drawing.Size(67, 13)
        ToolTipTitleItem3.Text = "Refresh List"
        ToolTipItem3.Text = "ToolTips for Form"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GetLabel34.SuperTip = SuperToolTip3
        Me.GetLabel34.TabIndex = 597
        Me.GetLabel34.Text = "Container"
        '
        'GetWinLabel32
        '
        Me.GetWinLabel32.AutoSize = True
        Me.GetWinLabel32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetWinLabel32.Location = New System.Drawing.Point(572, 31)
        Me.GetWinLabel32.Name = "Label69"
        Me.GetWinLabel32.Size = New System.Drawing.Size(15, 20)
        Me.GetWinLabel32.TabIndex = 596
        Me.GetWinLabel32.Text = "/"
        '
        'GetWinLabel31
        '
        Me.GetWinLabel31.AutoSize = True
        Me.GetWinLabel31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetWinLabel31.Location = New System.Drawing.Point(703, 28)
        Me.GetWinLabel31.Name = "Label64"
        Me.GetWinLabel31.Size = New System.Drawing.Size(19, 20)
        Me.GetWinLabel31.TabIndex = 595
        Me.GetWinLabel31.Text = "*"
        '
        'CodeEdit
        '
        Me.CodeEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.CodeEdit.Location = New System.Drawing.Point(727, 25)
        Me.CodeEdit.Name = "txtCode"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.CodeEdit.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.CodeEdit.Size = New System.Drawing.Size(105, 30)
        Me.CodeEdit.TabIndex = 594
        '
        'GetLabel27
        '
        Me.GetLabel27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel27.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel27.Appearance.Options.UseFont = True
        Me.GetLabel27.Appearance.Options.UseForeColor = True
        Me.GetLabel27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel27.Location = New System.Drawing.Point(759, 3)
        Me.GetLabel27.Name = "LabelControl45"
        Me.GetLabel27.Size = New System.Drawing.Size(47, 16)
        Me.GetLabel27.TabIndex = 593
        Me.GetLabel27.Text = "Code"
        '
        'GetTextEdit28
        '
        Me.GetTextEdit28.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.GetTextEdit28.Location = New System.Drawing.Point(596, 25)
        Me.GetTextEdit28.Name = "txtNameAr"
        Me.GetTextEdit28.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetTextEdit28.Properties.Appearance.Options.UseFont = True
        Me.GetTextEdit28.Properties.Appearance.Options.UseTextOptions = True
        Me.GetTextEdit28.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetTextEdit28.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetTextEdit28.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.GetTextEdit28.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.GetTextEdit28.Size = New System.Drawing.Size(105, 30)
        Me.GetTextEdit28.TabIndex = 592
        '
        'GetLabel29
        '
        Me.GetLabel29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel29.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel29.Appearance.Options.UseFont = True
        Me.GetLabel29.Appearance.Options.UseForeColor = True
        Me.GetLabel29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel29.Location = New System.Drawing.Point(628, 3)
        Me.GetLabel29.Name = "LabelControl41"
        Me.GetLabel29.Size = New System.Drawing.Size(43, 16)
        Me.GetLabel29.TabIndex = 591
        Me.GetLabel29.Text = "Name"
        '
        'GetTextEdit30
        '
        Me.GetTextEdit30.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.GetTextEdit30.Location = New System.Drawing.Point(461, 25)
        Me.GetTextEdit30.Name = "txtNameEn"
        Me.GetTextEdit30.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetTextEdit30.Properties.Appearance.Options.UseFont = True
        Me.GetTextEdit30.Properties.Appearance.Options.UseTextOptions = True
        Me.GetTextEdit30.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetTextEdit30.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetTextEdit30.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.GetTextEdit30.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.GetTextEdit30.Size = New System.Drawing.Size(105, 30)
        Me.GetTextEdit30.TabIndex = 590
        '
        'GetLabel17
        '
        Me.GetLabel17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel17.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel17.Appearance.Options.UseFont = True
        Me.GetLabel17.Appearance.Options.UseForeColor = True
        Me.GetLabel17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel17.Location = New System.Drawing.Point(493, 3)
        Me.GetLabel17.Name = "LabelControl39"
        Me.GetLabel17.Size = New System.Drawing.Size(54, 16)
        Me.GetLabel17.TabIndex = 587
        Me.GetLabel17.Text = "Name En"
        '
        'CheckEdit16
        '
        Me.CheckEdit16.EditValue = True
        Me.CheckEdit16.Location = New System.Drawing.Point(429, 601)
        Me.CheckEdit16.Name = "txtDateEx"
        Me.CheckEdit16.Properties.Caption = "Date Expire"
        Me.CheckEdit16.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem4.Text = "Refresh List"
        ToolTipItem4.Text = "If Medicine have not date expire please Deselect this Item"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CheckEdit16.SuperTip = SuperToolTip4
        Me.CheckEdit16.TabIndex = 559
        '
        'GetGroupControl5
        '
        Me.GetGroupControl5.Controls.Add(Me.GetLabel12)
        Me.GetGroupControl5.Controls.Add(Me.GetCheckEdit6)
        Me.GetGroupControl5.Controls.Add(Me.GetTextEdit8)
        Me.GetGroupControl5.Controls.Add(Me.BarcodePrintLabel)
        Me.GetGroupControl5.Controls.Add(Me.GetLabel9)
        Me.GetGroupControl5.Controls.Add(Me.GetTextEdit10)
        Me.GetGroupControl5.Controls.Add(Me.GetPictureEdit14)
        Me.GetGroupControl5.Controls.Add(Me.GetLabel11)
        Me.GetGroupControl5.Controls.Add(Me.GetCheckEdit7)
        Me.GetGroupControl5.Controls.Add(Me.PictureEdit15)
        Me.GetGroupControl5.Location = New System.Drawing.Point(429, 439)
        Me.GetGroupControl5.Name = "GroupControl3"
        Me.GetGroupControl5.Size = New System.Drawing.Size(417, 117)
        Me.GetGroupControl5.TabIndex = 558
        Me.GetGroupControl5.Text = "Barcodes"
        '
        'GetLabel12
        '
        Me.GetLabel12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel12.Location = New System.Drawing.Point(306, 90)
        Me.GetLabel12.Name = "LabelControl57"
        Me.GetLabel12.Size = New System.Drawing.Size(97, 13)
        Me.GetLabel12.TabIndex = 465
        Me.GetLabel12.Text = "Favourite Barc"
        '
        'GetCheckEdit6
        '
        Me.GetCheckEdit6.EditValue = True
        Me.GetCheckEdit6.Location = New System.Drawing.Point(7, 26)
        Me.GetCheckEdit6.Name = "ChkFav"
        Me.GetCheckEdit6.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetCheckEdit6.Properties.Appearance.Options.UseForeColor = True
        Me.GetCheckEdit6.Properties.Caption = "Favourite Barc"
        Me.GetCheckEdit6.Size = New System.Drawing.Size(136, 20)
        ToolTipTitleItem5.Text = "Refresh List"
        ToolTipItem5.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.GetCheckEdit6.SuperTip = SuperToolTip5
        Me.GetCheckEdit6.TabIndex = 13
        '
        'GetTextEdit8
        '
        Me.GetTextEdit8.Location = New System.Drawing.Point(94, 87)
        Me.GetTextEdit8.Name = "txtGtin"
        Me.GetTextEdit8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit8.Properties.MaxLength = 50
        Me.GetTextEdit8.Size = New System.Drawing.Size(178, 20)
        Me.GetTextEdit8.TabIndex = 11
        '
        'BarcodePrintLabel
        '
        Me.BarcodePrintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BarcodePrintLabel.Location = New System.Drawing.Point(306, 64)
        Me.BarcodePrintLabel.Name = "LabelControl54"
        Me.BarcodePrintLabel.Size = New System.Drawing.Size(84, 13)
        Me.BarcodePrintLabel.TabIndex = 464
        Me.BarcodePrintLabel.Text = "Barcode Print"
        '
        'GetLabel9
        '
        Me.GetLabel9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel9.Location = New System.Drawing.Point(7, 90)
        Me.GetLabel9.Name = "LabelControl40"
        Me.GetLabel9.Size = New System.Drawing.Size(81, 13)
        Me.GetLabel9.TabIndex = 10
        Me.GetLabel9.Text = "GTIN ..............."
        '
        'GetTextEdit10
        '
        Me.GetTextEdit10.Location = New System.Drawing.Point(94, 61)
        Me.GetTextEdit10.Name = "txtBarcode"
        Me.GetTextEdit10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit10.Properties.MaxLength = 50
        Me.GetTextEdit10.Size = New System.Drawing.Size(178, 20)
        Me.GetTextEdit10.TabIndex = 9
        '
        'GetPictureEdit14
        '
        Me.GetPictureEdit14.EditValue = ImageResources.GetBitmap0142()
        Me.GetPictureEdit14.Location = New System.Drawing.Point(278, 87)
        Me.GetPictureEdit14.Name = "Picture1"
        Me.GetPictureEdit14.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.GetPictureEdit14.Size = New System.Drawing.Size(22, 20)
        Me.GetPictureEdit14.TabIndex = 463
        '
        'GetLabel11
        '
        Me.GetLabel11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel11.Location = New System.Drawing.Point(7, 64)
        Me.GetLabel11.Name = "LabelControl44"
        Me.GetLabel11.Size = New System.Drawing.Size(68, 13)
        Me.GetLabel11.TabIndex = 8
        Me.GetLabel11.Text = "Barcode ..........."
        '
        'GetCheckEdit7
        '
        Me.GetCheckEdit7.EditValue = True
        Me.GetCheckEdit7.Location = New System.Drawing.Point(280, 26)
        Me.GetCheckEdit7.Name = "CheckBoxFromStart"
        Me.GetCheckEdit7.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetCheckEdit7.Properties.Appearance.Options.UseForeColor = True
        Me.GetCheckEdit7.Properties.Caption = "Printing barcode First"
        Me.GetCheckEdit7.Size = New System.Drawing.Size(128, 20)
        ToolTipTitleItem6.Text = "Refresh List"
        ToolTipItem6.Text = "If Barcode is First Barcode type and Printed select this Item"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.GetCheckEdit7.SuperTip = SuperToolTip6
        Me.GetCheckEdit7.TabIndex = 12
        '
        'PictureEdit15
        '
        Me.PictureEdit15.EditValue = ImageResources.GetBitmap0142()
        Me.PictureEdit15.Location = New System.Drawing.Point(278, 61)
        Me.PictureEdit15.Name = "Picture2"
        Me.PictureEdit15.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit15.Size = New System.Drawing.Size(22, 20)
        Me.PictureEdit15.TabIndex = 462
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = CType(ImageResources.GetSettingsImage(), System.Drawing.Image)
        Me.SimpleButton9.Location = New System.Drawing.Point(666, 565)
        Me.SimpleButton9.Name = "SimpleButton8"
        Me.SimpleButton9.Size = New System.Drawing.Size(180, 34)
        ToolTipTitleItem7.Text = "Refresh List"
        ToolTipItem7.Text = "Control Box of Costomers Module to add New Item or modify exist Item."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.SimpleButton9.SuperTip = SuperToolTip7
        Me.SimpleButton9.TabIndex = 555
        Me.SimpleButton9.Text = "Controls Unit ..."
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GetStatusLabel)
        Me.GroupControl2.Controls.Add(Me.GetSortLookUp)
        Me.GroupControl2.Controls.Add(Me.PercentLabel1)
        Me.GroupControl2.Controls.Add(Me.GetLabel36)
        Me.GroupControl2.Controls.Add(Me.GetLabel37)
        Me.GroupControl2.Controls.Add(Me.GetLabel38)
        Me.GroupControl2.Controls.Add(Me.NameHeaderLabel1)
        Me.GroupControl2.Controls.Add(Me.GetTextEdit40)
        Me.GroupControl2.Controls.Add(Me.GetSimpleButton41)
        Me.GroupControl2.Controls.Add(Me.GetTextEdit42)
        Me.GroupControl2.Controls.Add(Me.GetLabel43)
        Me.GroupControl2.Controls.Add(Me.TextEdit44)
        Me.GroupControl2.Controls.Add(Me.GetSearchLookUpEdit45)
        Me.GroupControl2.Controls.Add(Me.GetLabel47)
        Me.GroupControl2.Controls.Add(Me.GetLabel24)
        Me.GroupControl2.Controls.Add(Me.PercentLabel2)
        Me.GroupControl2.Controls.Add(Me.GetLabel18)
        Me.GroupControl2.Controls.Add(Me.LabelControl20)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.TextEdit8)
        Me.GroupControl2.Controls.Add(Me.SimpleButton7)
        Me.GroupControl2.Controls.Add(Me.SearchLookUpEdit4)
        Me.GroupControl2.Controls.Add(Me.CaptionLabel1)
        Me.GroupControl2.Controls.Add(Me.SimpleButton5)
        Me.GroupControl2.Controls.Add(Me.SimpleButton6)
        Me.GroupControl2.Controls.Add(Me.TextEdit6)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.TextEdit7)
        Me.GroupControl2.Controls.Add(Me.NotesLabel1)
        Me.GroupControl2.Controls.Add(Me.MemoEdit2)
        Me.GroupControl2.Controls.Add(Me.SearchLookUpEdit3)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LookUpEdit4)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.GetSeparatorControl48)
        Me.GroupControl2.Location = New System.Drawing.Point(429, 61)
        Me.GroupControl2.Name = "GroupControl1"
        Me.GroupControl2.Size = New System.Drawing.Size(417, 372)
        Me.GroupControl2.TabIndex = 524
        Me.GroupControl2.Text = "Location"
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetStatusLabel.Location = New System.Drawing.Point(4, 78)
        Me.GetStatusLabel.Name = "LabelControl22"
        Me.GetStatusLabel.Size = New System.Drawing.Size(43, 13)
        Me.GetStatusLabel.TabIndex = 602
        Me.GetStatusLabel.Text = "Group ..."
        '
        'GetSortLookUp
        '
        Me.GetSortLookUp.Location = New System.Drawing.Point(98, 75)
        Me.GetSortLookUp.Name = "DrugLookup"
        Me.GetSortLookUp.Properties.BestFitRowCount = 100
        Me.GetSortLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetSortLookUp.Properties.DropDownRows = 9
        Me.GetSortLookUp.Properties.NullText = ""
        Me.GetSortLookUp.Properties.ValidateOnEnterKey = True
        Me.GetSortLookUp.Size = New System.Drawing.Size(179, 20)
        Me.GetSortLookUp.TabIndex = 601
        '
        'PercentLabel1
        '
        Me.PercentLabel1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PercentLabel1.Appearance.Options.UseForeColor = True
        Me.PercentLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PercentLabel1.Location = New System.Drawing.Point(193, 267)
        Me.PercentLabel1.Name = "LabelControl19"
        Me.PercentLabel1.Size = New System.Drawing.Size(11, 13)
        Me.PercentLabel1.TabIndex = 588
        Me.PercentLabel1.Text = "%"
        '
        'GetLabel36
        '
        Me.GetLabel36.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel36.Appearance.Options.UseForeColor = True
        Me.GetLabel36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel36.Location = New System.Drawing.Point(175, 267)
        Me.GetLabel36.Name = "LabelControl18"
        Me.GetLabel36.Size = New System.Drawing.Size(12, 13)
        Me.GetLabel36.TabIndex = 587
        Me.GetLabel36.Text = "%"
        '
        'GetLabel37
        '
        Me.GetLabel37.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel37.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel37.Appearance.Options.UseFont = True
        Me.GetLabel37.Appearance.Options.UseForeColor = True
        Me.GetLabel37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel37.Location = New System.Drawing.Point(6, 241)
        Me.GetLabel37.Name = "LabelControl15"
        Me.GetLabel37.Size = New System.Drawing.Size(71, 13)
        Me.GetLabel37.TabIndex = 586
        Me.GetLabel37.Text = "Cast Price ..."
        '
        'GetLabel38
        '
        Me.GetLabel38.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel38.Appearance.Options.UseForeColor = True
        Me.GetLabel38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel38.Location = New System.Drawing.Point(147, 267)
        Me.GetLabel38.Name = "LabelControl14"
        Me.GetLabel38.Size = New System.Drawing.Size(22, 13)
        Me.GetLabel38.TabIndex = 585
        Me.GetLabel38.Text = "Item"
        '
        'NameHeaderLabel1
        '
        Me.NameHeaderLabel1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NameHeaderLabel1.Appearance.Options.UseForeColor = True
        Me.NameHeaderLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NameHeaderLabel1.Location = New System.Drawing.Point(223, 267)
        Me.NameHeaderLabel1.Name = "LabelControl13"
        Me.NameHeaderLabel1.Size = New System.Drawing.Size(59, 13)
        Me.NameHeaderLabel1.TabIndex = 584
        Me.NameHeaderLabel1.Text = "Cduً Name"
        '
        'GetTextEdit40
        '
        Me.GetTextEdit40.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.GetTextEdit40.Location = New System.Drawing.Point(310, 261)
        Me.GetTextEdit40.Name = "txtCastPriceCdu"
        Me.GetTextEdit40.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetTextEdit40.Properties.Appearance.Options.UseFont = True
        Me.GetTextEdit40.Properties.Appearance.Options.UseTextOptions = True
        Me.GetTextEdit40.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetTextEdit40.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetTextEdit40.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.GetTextEdit40.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.GetTextEdit40.Size = New System.Drawing.Size(97, 22)
        Me.GetTextEdit40.TabIndex = 583
        '
        'GetSimpleButton41
        '
        Me.GetSimpleButton41.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.GetSimpleButton41.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.GetSimpleButton41.Location = New System.Drawing.Point(383, 212)
        Me.GetSimpleButton41.Name = "btnSearchClear"
        Me.GetSimpleButton41.Size = New System.Drawing.Size(25, 20)
        Me.GetSimpleButton41.TabIndex = 582
        Me.GetSimpleButton41.TabStop = False
        Me.GetSimpleButton41.Text = "btnSearchClear"
        Me.GetSimpleButton41.ToolTip = "Create new Container"
        '
        'GetTextEdit42
        '
        Me.GetTextEdit42.Location = New System.Drawing.Point(98, 238)
        Me.GetTextEdit42.Name = "txtMaxDoze"
        Me.GetTextEdit42.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit42.Size = New System.Drawing.Size(310, 20)
        Me.GetTextEdit42.TabIndex = 578
        '
        'GetLabel43
        '
        Me.GetLabel43.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel43.Appearance.Options.UseForeColor = True
        Me.GetLabel43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel43.Location = New System.Drawing.Point(6, 291)
        Me.GetLabel43.Name = CallerVerifier.GetString2(-1144238167)
        Me.GetLabel43.Size = New System.Drawing.Size(41, 13)
        Me.GetLabel43.TabIndex = 581
        Me.GetLabel43.Text = CallerVerifier.GetString2(-1144343499)
        '
        'TextEdit44
        '
        Me.TextEdit44.Location = New System.Drawing.Point(98, 288)
        Me.TextEdit44.Name = CallerVerifier.GetString2(-1144343522)
        Me.TextEdit44.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit44.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit44.TabIndex = 579
        '
        'GetSearchLookUpEdit45
        '
        Me.GetSearchLookUpEdit45.EditValue = ""
        Me.GetSearchLookUpEdit45.Location = New System.Drawing.Point(98, 212)
        Me.GetSearchLookUpEdit45.Name = "GlowiSearchLookUpEdit"
        Me.GetSearchLookUpEdit45.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetSearchLookUpEdit45.Properties.NullText = ""
        Me.GetSearchLookUpEdit45.Properties.PopupView = Me.GetGridView46
        Me.GetSearchLookUpEdit45.Size = New System.Drawing.Size(283, 20)
        Me.GetSearchLookUpEdit45.TabIndex = 577
        Me.GetSearchLookUpEdit45.TabStop = False
        '
        'GetGridView46
        '
        Me.GetGridView46.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GetGridView46.Name = "GridView3"
        Me.GetGridView46.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GetGridView46.OptionsView.ShowGroupPanel = False
        '
        'GetLabel47
        '
        Me.GetLabel47.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel47.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel47.Appearance.Options.UseFont = True
        Me.GetLabel47.Appearance.Options.UseForeColor = True
        Me.GetLabel47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel47.Location = New System.Drawing.Point(6, 215)
        Me.GetLabel47.Name = "LabelControl3"
        Me.GetLabel47.Size = New System.Drawing.Size(39, 13)
        Me.GetLabel47.TabIndex = 580
        Me.GetLabel47.Text = "Container"
        '
        'GetLabel24
        '
        Me.GetLabel24.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel24.Appearance.Options.UseForeColor = True
        Me.GetLabel24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel24.Location = New System.Drawing.Point(193, 155)
        Me.GetLabel24.Name = CallerVerifier.GetString2(-1144227086)
        Me.GetLabel24.Size = New System.Drawing.Size(11, 13)
        Me.GetLabel24.TabIndex = 576
        Me.GetLabel24.Text = "%"
        '
        'PercentLabel2
        '
        Me.PercentLabel2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PercentLabel2.Appearance.Options.UseForeColor = True
        Me.PercentLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PercentLabel2.Location = New System.Drawing.Point(175, 155)
        Me.PercentLabel2.Name = CallerVerifier.GetString2(-1144343097)
        Me.PercentLabel2.Size = New System.Drawing.Size(12, 13)
        Me.PercentLabel2.TabIndex = 575
        Me.PercentLabel2.Text = "%"
        '
        'GetLabel18
        '
        Me.GetLabel18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel18.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel18.Appearance.Options.UseFont = True
        Me.GetLabel18.Appearance.Options.UseForeColor = True
        Me.GetLabel18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel18.Location = New System.Drawing.Point(6, 129)
        Me.GetLabel18.Name = CallerVerifier.GetString2(-1144238190)
        Me.GetLabel18.Size = New System.Drawing.Size(71, 13)
        Me.GetLabel18.TabIndex = 574
        Me.GetLabel18.Text = CallerVerifier.GetString2(-1144343128)
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Location = New System.Drawing.Point(147, 155)
        Me.LabelControl20.Name = CallerVerifier.GetString2(-1144234108)
        Me.LabelControl20.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl20.TabIndex = 570
        Me.LabelControl20.Text = "Item"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(223, 155)
        Me.LabelControl17.Name = CallerVerifier.GetString2(-1144250334)
        Me.LabelControl17.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl17.TabIndex = 565
        Me.LabelControl17.Text = "Cduً Name"
        '
        'TextEdit8
        '
        Me.TextEdit8.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TextEdit8.Location = New System.Drawing.Point(310, 149)
        Me.TextEdit8.Name = CallerVerifier.GetString2(-1144343157)
        Me.TextEdit8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit8.Properties.Appearance.Options.UseFont = True
        Me.TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit8.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit8.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TextEdit8.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.TextEdit8.Size = New System.Drawing.Size(97, 22)
        Me.TextEdit8.TabIndex = 563
        '
        'SimpleButton7
        '
        Me.SimpleButton7.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(383, 52)
        Me.SimpleButton7.Name = "TextEdit3"
        Me.SimpleButton7.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton7.TabIndex = 561
        Me.SimpleButton7.TabStop = False
        Me.SimpleButton7.Text = "TextEdit3"
        '
        'SearchLookUpEdit4
        '
        Me.SearchLookUpEdit4.EditValue = ""
        Me.SearchLookUpEdit4.Location = New System.Drawing.Point(98, 52)
        Me.SearchLookUpEdit4.Name = CallerVerifier.GetString2(-1144343143)
        Me.SearchLookUpEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit4.Properties.NullText = ""
        Me.SearchLookUpEdit4.Properties.PopupView = Me.GridView4
        Me.SearchLookUpEdit4.Size = New System.Drawing.Size(283, 20)
        Me.SearchLookUpEdit4.TabIndex = 560
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = CallerVerifier.GetString2(-1144343190)
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'CaptionLabel1
        '
        Me.CaptionLabel1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel1.Appearance.Options.UseFont = True
        Me.CaptionLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CaptionLabel1.Location = New System.Drawing.Point(5, 55)
        Me.CaptionLabel1.Name = CallerVerifier.GetString2(-1144236224)
        Me.CaptionLabel1.Size = New System.Drawing.Size(49, 13)
        Me.CaptionLabel1.TabIndex = 539
        Me.CaptionLabel1.Text = CallerVerifier.GetString2(-1144046671)
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(383, 26)
        Me.SimpleButton5.Name = "SimpleButton1"
        Me.SimpleButton5.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton5.TabIndex = 537
        Me.SimpleButton5.TabStop = False
        Me.SimpleButton5.Text = "SimpleButton1"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(383, 100)
        Me.SimpleButton6.Name = "TypeSearch"
        Me.SimpleButton6.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton6.TabIndex = 535
        Me.SimpleButton6.TabStop = False
        Me.SimpleButton6.Text = "TypeSearch"
        Me.SimpleButton6.ToolTip = "Create new Container"
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(98, 126)
        Me.TextEdit6.Name = "GlowiSearchLookUpEdit2"
        Me.TextEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit6.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit6.TabIndex = 16
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(6, 179)
        Me.LabelControl13.Name = "LabelControl11"
        Me.LabelControl13.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl13.TabIndex = 528
        Me.LabelControl13.Text = "Descrip."
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(98, 176)
        Me.TextEdit7.Name = "LabelControl10"
        Me.TextEdit7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit7.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit7.TabIndex = 19
        '
        'NotesLabel1
        '
        Me.NotesLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NotesLabel1.Location = New System.Drawing.Point(6, 316)
        Me.NotesLabel1.Name = CallerVerifier.GetString2(-1144229393)
        Me.NotesLabel1.Size = New System.Drawing.Size(66, 13)
        Me.NotesLabel1.TabIndex = 524
        Me.NotesLabel1.Text = "Notes .........."
        '
        'MemoEdit2
        '
        Me.MemoEdit2.Location = New System.Drawing.Point(98, 314)
        Me.MemoEdit2.Name = "LabelControl1"
        Me.MemoEdit2.Size = New System.Drawing.Size(309, 46)
        Me.MemoEdit2.TabIndex = 27
        '
        'SearchLookUpEdit3
        '
        Me.SearchLookUpEdit3.EditValue = ""
        Me.SearchLookUpEdit3.Location = New System.Drawing.Point(98, 100)
        Me.SearchLookUpEdit3.Name = "GlowiSearchLookUpEdit5"
        Me.SearchLookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit3.Properties.NullText = ""
        Me.SearchLookUpEdit3.Properties.PopupView = Me.GridView3
        Me.SearchLookUpEdit3.Size = New System.Drawing.Size(283, 20)
        Me.SearchLookUpEdit3.TabIndex = 15
        Me.SearchLookUpEdit3.TabStop = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView11"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(6, 103)
        Me.LabelControl15.Name = "LabelControl47"
        Me.LabelControl15.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl15.TabIndex = 337
        Me.LabelControl15.Text = "Shelves"
        '
        'LookUpEdit4
        '
        Me.LookUpEdit4.Location = New System.Drawing.Point(98, 26)
        Me.LookUpEdit4.Name = "LookUpEdit3"
        Me.LookUpEdit4.Properties.BestFitRowCount = 100
        Me.LookUpEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit4.Properties.DropDownRows = 10
        Me.LookUpEdit4.Properties.NullText = ""
        Me.LookUpEdit4.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit4.Size = New System.Drawing.Size(283, 20)
        Me.LookUpEdit4.TabIndex = 9
        Me.LookUpEdit4.TabStop = False
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(6, 29)
        Me.LabelControl16.Name = "LabelControl46"
        Me.LabelControl16.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl16.TabIndex = 327
        Me.LabelControl16.Text = "Area Expiration"
        '
        'GetSeparatorControl48
        '
        Me.GetSeparatorControl48.LineThickness = 2
        Me.GetSeparatorControl48.Location = New System.Drawing.Point(98, 192)
        Me.GetSeparatorControl48.Name = "SeparatorControl1"
        Me.GetSeparatorControl48.Size = New System.Drawing.Size(310, 25)
        Me.GetSeparatorControl48.TabIndex = 600
        '
        'RefreshButton
        '
        Me.RefreshButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefreshButton.Appearance.Options.UseFont = True
        Me.RefreshButton.ImageOptions.Image = CType(ImageResources.GetBitmap092(), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(727, 609)
        Me.RefreshButton.Name = "SearchLookUpEdit1Button"
        Me.RefreshButton.Size = New System.Drawing.Size(119, 34)
        Me.RefreshButton.TabIndex = 523
        Me.RefreshButton.Text = "Refresh ..."
        Me.RefreshButton.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GetLabel49)
        Me.GroupControl1.Controls.Add(Me.GetLabel50)
        Me.GroupControl1.Controls.Add(Me.GetLabel51)
        Me.GroupControl1.Controls.Add(Me.ItemLabel1)
        Me.GroupControl1.Controls.Add(Me.GetLabel53)
        Me.GroupControl1.Controls.Add(Me.GetTextEdit54)
        Me.GroupControl1.Controls.Add(Me.GetSimpleButton55)
        Me.GroupControl1.Controls.Add(Me.GetTextEdit56)
        Me.GroupControl1.Controls.Add(Me.GetLabel57)
        Me.GroupControl1.Controls.Add(Me.GetTextEdit58)
        Me.GroupControl1.Controls.Add(Me.GetSearchLookUpEdit59)
        Me.GroupControl1.Controls.Add(Me.GetLabel61)
        Me.GroupControl1.Controls.Add(Me.GetLabel4)
        Me.GroupControl1.Controls.Add(Me.GetLabel62)
        Me.GroupControl1.Controls.Add(Me.GetLookUpEdit3)
        Me.GroupControl1.Controls.Add(Me.GetLabel63)
        Me.GroupControl1.Controls.Add(Me.GetLabel64)
        Me.GroupControl1.Controls.Add(Me.GetLabel65)
        Me.GroupControl1.Controls.Add(Me.GetLabel66)
        Me.GroupControl1.Controls.Add(Me.TextEdit67)
        Me.GroupControl1.Controls.Add(Me.GetSimpleButton68)
        Me.GroupControl1.Controls.Add(Me.GetTextEdit69)
        Me.GroupControl1.Controls.Add(Me.GetLabel70)
        Me.GroupControl1.Controls.Add(Me.GetTextEdit71)
        Me.GroupControl1.Controls.Add(Me.GetSearchLookUp)
        Me.GroupControl1.Controls.Add(Me.TypeLabel1)
        Me.GroupControl1.Controls.Add(Me.GetLabel21)
        Me.GroupControl1.Controls.Add(Me.GetLabel22)
        Me.GroupControl1.Controls.Add(Me.GetLabel19)
        Me.GroupControl1.Controls.Add(Me.GetLabel20)
        Me.GroupControl1.Controls.Add(Me.GetLabel1)
        Me.GroupControl1.Controls.Add(Me.GetLabel2)
        Me.GroupControl1.Controls.Add(Me.PercentLabel3)
        Me.GroupControl1.Controls.Add(Me.LabelControl19)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.TextEdit9)
        Me.GroupControl1.Controls.Add(Me.SimpleButton8)
        Me.GroupControl1.Controls.Add(Me.SearchLookUpEdit5)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.SimpleButton3)
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.SimpleButton2)
        Me.GroupControl1.Controls.Add(Me.CaptionLabel2)
        Me.GroupControl1.Controls.Add(Me.TextEdit4)
        Me.GroupControl1.Controls.Add(Me.TextEdit5)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.TextEdit2)
        Me.GroupControl1.Controls.Add(Me.DescriptionLabel1)
        Me.GroupControl1.Controls.Add(Me.TextEdit3)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.SearchLookUpEdit2)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.MemoEdit1)
        Me.GroupControl1.Controls.Add(Me.TextEdit1)
        Me.GroupControl1.Controls.Add(Me.SearchLookUpEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LookUpEdit1)
        Me.GroupControl1.Controls.Add(Me.AreaExpirationLabel1)
        Me.GroupControl1.Controls.Add(Me.GetSeparatorTop)
        Me.GroupControl1.Controls.Add(Me.GetSeparatorMiddle)
        Me.GroupControl1.Controls.Add(Me.GetSeparatorBottom)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 61)
        Me.GroupControl1.Name = "GroupControl4"
        Me.GroupControl1.Size = New System.Drawing.Size(420, 585)
        Me.GroupControl1.TabIndex = 335
        Me.GroupControl1.Text = "Medicine Info "
        '
        'GetLabel49
        '
        Me.GetLabel49.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.GetLabel49.Appearance.Options.UseForeColor = True
        Me.GetLabel49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel49.Location = New System.Drawing.Point(208, 494)
        Me.GetLabel49.Name = "LabelControl52"
        Me.GetLabel49.Size = New System.Drawing.Size(11, 13)
        Me.GetLabel49.TabIndex = 600
        Me.GetLabel49.Text = "%"
        '
        'GetLabel50
        '
        Me.GetLabel50.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.GetLabel50.Appearance.Options.UseForeColor = True
        Me.GetLabel50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel50.Location = New System.Drawing.Point(7, 475)
        Me.GetLabel50.Name = "LabelControl51"
        Me.GetLabel50.Size = New System.Drawing.Size(61, 13)
        Me.GetLabel50.TabIndex = 599
        Me.GetLabel50.Text = "Marge Sales"
        '
        'GetLabel51
        '
        Me.GetLabel51.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.GetLabel51.Appearance.Options.UseForeColor = True
        Me.GetLabel51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel51.Location = New System.Drawing.Point(184, 494)
        Me.GetLabel51.Name = "LabelControl50"
        Me.GetLabel51.Size = New System.Drawing.Size(12, 13)
        Me.GetLabel51.TabIndex = 598
        Me.GetLabel51.Text = "%"
        '
        'ItemLabel1
        '
        Me.ItemLabel1.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.ItemLabel1.Appearance.Options.UseForeColor = True
        Me.ItemLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ItemLabel1.Location = New System.Drawing.Point(156, 494)
        Me.ItemLabel1.Name = "LabelControl49"
        Me.ItemLabel1.Size = New System.Drawing.Size(22, 13)
        Me.ItemLabel1.TabIndex = 597
        Me.ItemLabel1.Text = "Item"
        '
        'GetLabel53
        '
        Me.GetLabel53.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.GetLabel53.Appearance.Options.UseForeColor = True
        Me.GetLabel53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel53.Location = New System.Drawing.Point(237, 494)
        Me.GetLabel53.Name = "LabelControl42"
        Me.GetLabel53.Size = New System.Drawing.Size(59, 13)
        Me.GetLabel53.TabIndex = 596
        Me.GetLabel53.Text = "Cduً Name"
        '
        'GetTextEdit54
        '
        Me.GetTextEdit54.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.GetTextEdit54.Location = New System.Drawing.Point(307, 492)
        Me.GetTextEdit54.Name = "txtAntidota"
        Me.GetTextEdit54.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetTextEdit54.Properties.Appearance.Options.UseFont = True
        Me.GetTextEdit54.Properties.Appearance.Options.UseTextOptions = True
        Me.GetTextEdit54.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetTextEdit54.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetTextEdit54.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.GetTextEdit54.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.GetTextEdit54.Size = New System.Drawing.Size(102, 22)
        Me.GetTextEdit54.TabIndex = 595
        '
        'GetSimpleButton55
        '
        Me.GetSimpleButton55.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.GetSimpleButton55.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.GetSimpleButton55.Location = New System.Drawing.Point(384, 446)
        Me.GetSimpleButton55.Name = "txtCdu_Price"
        Me.GetSimpleButton55.Size = New System.Drawing.Size(25, 20)
        Me.GetSimpleButton55.TabIndex = 594
        Me.GetSimpleButton55.TabStop = False
        Me.GetSimpleButton55.Text = "txtCdu_Price"
        Me.GetSimpleButton55.ToolTip = "Create new Container"
        '
        'GetTextEdit56
        '
        Me.GetTextEdit56.Location = New System.Drawing.Point(99, 468)
        Me.GetTextEdit56.Name = "btnClose1"
        Me.GetTextEdit56.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit56.Size = New System.Drawing.Size(310, 20)
        Me.GetTextEdit56.TabIndex = 590
        '
        'GetLabel57
        '
        Me.GetLabel57.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.GetLabel57.Appearance.Options.UseForeColor = True
        Me.GetLabel57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel57.Location = New System.Drawing.Point(7, 521)
        Me.GetLabel57.Name = "DocSearchLookUpEdit"
        Me.GetLabel57.Size = New System.Drawing.Size(41, 13)
        Me.GetLabel57.TabIndex = 593
        Me.GetLabel57.Text = "Para ..."
        '
        'GetTextEdit58
        '
        Me.GetTextEdit58.Location = New System.Drawing.Point(99, 518)
        Me.GetTextEdit58.Name = "LabelControl36"
        Me.GetTextEdit58.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit58.Size = New System.Drawing.Size(310, 20)
        Me.GetTextEdit58.TabIndex = 591
        '
        'GetSearchLookUpEdit59
        '
        Me.GetSearchLookUpEdit59.EditValue = ""
        Me.GetSearchLookUpEdit59.Location = New System.Drawing.Point(99, 446)
        Me.GetSearchLookUpEdit59.Name = "TxtMarge"
        Me.GetSearchLookUpEdit59.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetSearchLookUpEdit59.Properties.NullText = ""
        Me.GetSearchLookUpEdit59.Properties.PopupView = Me.GetGridView60
        Me.GetSearchLookUpEdit59.Size = New System.Drawing.Size(283, 20)
        Me.GetSearchLookUpEdit59.TabIndex = 589
        '
        'GetGridView60
        '
        Me.GetGridView60.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GetGridView60.Name = "GridView4"
        Me.GetGridView60.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GetGridView60.OptionsView.ShowGroupPanel = False
        '
        'GetLabel61
        '
        Me.GetLabel61.Appearance.ForeColor = System.Drawing.Color.Fuchsia
        Me.GetLabel61.Appearance.Options.UseForeColor = True
        Me.GetLabel61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel61.Location = New System.Drawing.Point(7, 449)
        Me.GetLabel61.Name = "LabelCode2"
        Me.GetLabel61.Size = New System.Drawing.Size(34, 13)
        Me.GetLabel61.TabIndex = 592
        Me.GetLabel61.Text = "Type ..."
        '
        'GetLabel4
        '
        Me.GetLabel4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel4.Location = New System.Drawing.Point(5, 78)
        Me.GetLabel4.Name = CallerVerifier.GetString2(-1144342562)
        Me.GetLabel4.Size = New System.Drawing.Size(43, 13)
        Me.GetLabel4.TabIndex = 557
        Me.GetLabel4.Text = "Group ..."
        '
        'GetLabel62
        '
        Me.GetLabel62.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel62.Appearance.Options.UseForeColor = True
        Me.GetLabel62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel62.Location = New System.Drawing.Point(208, 380)
        Me.GetLabel62.Name = CallerVerifier.GetString2(-1144239077)
        Me.GetLabel62.Size = New System.Drawing.Size(11, 13)
        Me.GetLabel62.TabIndex = 588
        Me.GetLabel62.Text = "%"
        '
        'GetLookUpEdit3
        '
        Me.GetLookUpEdit3.Location = New System.Drawing.Point(99, 75)
        Me.GetLookUpEdit3.Name = CallerVerifier.GetString2(-1144112021)
        Me.GetLookUpEdit3.Properties.BestFitRowCount = 100
        Me.GetLookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetLookUpEdit3.Properties.DropDownRows = 9
        Me.GetLookUpEdit3.Properties.NullText = ""
        Me.GetLookUpEdit3.Properties.ValidateOnEnterKey = True
        Me.GetLookUpEdit3.Size = New System.Drawing.Size(179, 20)
        Me.GetLookUpEdit3.TabIndex = 556
        '
        'GetLabel63
        '
        Me.GetLabel63.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel63.Appearance.Options.UseForeColor = True
        Me.GetLabel63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel63.Location = New System.Drawing.Point(7, 361)
        Me.GetLabel63.Name = CallerVerifier.GetString2(-1144227817)
        Me.GetLabel63.Size = New System.Drawing.Size(61, 13)
        Me.GetLabel63.TabIndex = 587
        Me.GetLabel63.Text = CallerVerifier.GetString2(-1144342610)
        '
        'GetLabel64
        '
        Me.GetLabel64.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel64.Appearance.Options.UseForeColor = True
        Me.GetLabel64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel64.Location = New System.Drawing.Point(184, 380)
        Me.GetLabel64.Name = CallerVerifier.GetString2(-1144342647)
        Me.GetLabel64.Size = New System.Drawing.Size(12, 13)
        Me.GetLabel64.TabIndex = 586
        Me.GetLabel64.Text = "%"
        '
        'GetLabel65
        '
        Me.GetLabel65.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel65.Appearance.Options.UseForeColor = True
        Me.GetLabel65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel65.Location = New System.Drawing.Point(156, 380)
        Me.GetLabel65.Name = CallerVerifier.GetString2(-1144239580)
        Me.GetLabel65.Size = New System.Drawing.Size(22, 13)
        Me.GetLabel65.TabIndex = 585
        Me.GetLabel65.Text = "Item"
        '
        'GetLabel66
        '
        Me.GetLabel66.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel66.Appearance.Options.UseForeColor = True
        Me.GetLabel66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel66.Location = New System.Drawing.Point(237, 380)
        Me.GetLabel66.Name = CallerVerifier.GetString2(-1144233989)
        Me.GetLabel66.Size = New System.Drawing.Size(59, 13)
        Me.GetLabel66.TabIndex = 584
        Me.GetLabel66.Text = "Cduً Name"
        '
        'TextEdit67
        '
        Me.TextEdit67.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TextEdit67.Location = New System.Drawing.Point(307, 378)
        Me.TextEdit67.Name = CallerVerifier.GetString2(-1144342638)
        Me.TextEdit67.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit67.Properties.Appearance.Options.UseFont = True
        Me.TextEdit67.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit67.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit67.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit67.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TextEdit67.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.TextEdit67.Size = New System.Drawing.Size(102, 22)
        Me.TextEdit67.TabIndex = 583
        '
        'GetSimpleButton68
        '
        Me.GetSimpleButton68.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.GetSimpleButton68.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.GetSimpleButton68.Location = New System.Drawing.Point(384, 332)
        Me.GetSimpleButton68.Name = "SimpleButton2"
        Me.GetSimpleButton68.Size = New System.Drawing.Size(25, 20)
        Me.GetSimpleButton68.TabIndex = 582
        Me.GetSimpleButton68.TabStop = False
        Me.GetSimpleButton68.Text = "SimpleButton2"
        Me.GetSimpleButton68.ToolTip = "Create new Container"
        '
        'GetTextEdit69
        '
        Me.GetTextEdit69.Location = New System.Drawing.Point(99, 354)
        Me.GetTextEdit69.Name = "Glow"
        Me.GetTextEdit69.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit69.Size = New System.Drawing.Size(310, 20)
        Me.GetTextEdit69.TabIndex = 578
        '
        'GetLabel70
        '
        Me.GetLabel70.Appearance.ForeColor = System.Drawing.Color.Green
        Me.GetLabel70.Appearance.Options.UseForeColor = True
        Me.GetLabel70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel70.Location = New System.Drawing.Point(7, 407)
        Me.GetLabel70.Name = "LabelControl43"
        Me.GetLabel70.Size = New System.Drawing.Size(41, 13)
        Me.GetLabel70.TabIndex = 581
        Me.GetLabel70.Text = "Para ..."
        '
        'GetTextEdit71
        '
        Me.GetTextEdit71.Location = New System.Drawing.Point(99, 404)
        Me.GetTextEdit71.Name = "txtPara_Name"
        Me.GetTextEdit71.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextEdit71.Size = New System.Drawing.Size(310, 20)
        Me.GetTextEdit71.TabIndex = 579
        '
        'GetSearchLookUp
        '
        Me.GetSearchLookUp.EditValue = ""
        Me.GetSearchLookUp.Location = New System.Drawing.Point(99, 332)
        Me.GetSearchLookUp.Name = CallerVerifier.GetString2(-1144342749)
        Me.GetSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetSearchLookUp.Properties.NullText = ""
        Me.GetSearchLookUp.Properties.PopupView = Me.GetLookupGridView
        Me.GetSearchLookUp.Size = New System.Drawing.Size(283, 20)
        Me.GetSearchLookUp.TabIndex = 577
        '
        'GetLookupGridView
        '
        Me.GetLookupGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GetLookupGridView.Name = "GridView5"
        Me.GetLookupGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GetLookupGridView.OptionsView.ShowGroupPanel = False
        '
        'TypeLabel1
        '
        Me.TypeLabel1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.TypeLabel1.Appearance.Options.UseForeColor = True
        Me.TypeLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TypeLabel1.Location = New System.Drawing.Point(7, 335)
        Me.TypeLabel1.Name = "LabelControl35"
        Me.TypeLabel1.Size = New System.Drawing.Size(34, 13)
        Me.TypeLabel1.TabIndex = 580
        Me.TypeLabel1.Text = "Type ..."
        '
        'GetLabel21
        '
        Me.GetLabel21.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel21.Appearance.Options.UseForeColor = True
        Me.GetLabel21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel21.Location = New System.Drawing.Point(208, 265)
        Me.GetLabel21.Name = "DocLookUpEdit"
        Me.GetLabel21.Size = New System.Drawing.Size(11, 13)
        Me.GetLabel21.TabIndex = 575
        Me.GetLabel21.Text = "%"
        '
        'GetLabel22
        '
        Me.GetLabel22.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel22.Appearance.Options.UseForeColor = True
        Me.GetLabel22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel22.Location = New System.Drawing.Point(208, 157)
        Me.GetLabel22.Name = "LabelControl23"
        Me.GetLabel22.Size = New System.Drawing.Size(11, 13)
        Me.GetLabel22.TabIndex = 576
        Me.GetLabel22.Text = "%"
        '
        'GetLabel19
        '
        Me.GetLabel19.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel19.Appearance.Options.UseForeColor = True
        Me.GetLabel19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel19.Location = New System.Drawing.Point(7, 246)
        Me.GetLabel19.Name = CallerVerifier.GetString2(-1144238256)
        Me.GetLabel19.Size = New System.Drawing.Size(61, 13)
        Me.GetLabel19.TabIndex = 574
        Me.GetLabel19.Text = "Cast Price ..."
        '
        'GetLabel20
        '
        Me.GetLabel20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetLabel20.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetLabel20.Appearance.Options.UseFont = True
        Me.GetLabel20.Appearance.Options.UseForeColor = True
        Me.GetLabel20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel20.Location = New System.Drawing.Point(7, 129)
        Me.GetLabel20.Name = CallerVerifier.GetString2(-1144232071)
        Me.GetLabel20.Size = New System.Drawing.Size(71, 13)
        Me.GetLabel20.TabIndex = 573
        Me.GetLabel20.Text = CallerVerifier.GetString2(-1144343128)
        '
        'GetLabel1
        '
        Me.GetLabel1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel1.Appearance.Options.UseForeColor = True
        Me.GetLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel1.Location = New System.Drawing.Point(184, 265)
        Me.GetLabel1.Name = CallerVerifier.GetString2(-1144342768)
        Me.GetLabel1.Size = New System.Drawing.Size(12, 13)
        Me.GetLabel1.TabIndex = 572
        Me.GetLabel1.Text = "%"
        '
        'GetLabel2
        '
        Me.GetLabel2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetLabel2.Appearance.Options.UseForeColor = True
        Me.GetLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetLabel2.Location = New System.Drawing.Point(156, 265)
        Me.GetLabel2.Name = CallerVerifier.GetString2(-1144226958)
        Me.GetLabel2.Size = New System.Drawing.Size(22, 13)
        Me.GetLabel2.TabIndex = 571
        Me.GetLabel2.Text = "Item"
        '
        'PercentLabel3
        '
        Me.PercentLabel3.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PercentLabel3.Appearance.Options.UseForeColor = True
        Me.PercentLabel3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PercentLabel3.Location = New System.Drawing.Point(184, 157)
        Me.PercentLabel3.Name = CallerVerifier.GetString2(-1144342279)
        Me.PercentLabel3.Size = New System.Drawing.Size(12, 13)
        Me.PercentLabel3.TabIndex = 570
        Me.PercentLabel3.Text = "%"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl19.Appearance.Options.UseForeColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Location = New System.Drawing.Point(156, 157)
        Me.LabelControl19.Name = CallerVerifier.GetString2(-1144250186)
        Me.LabelControl19.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl19.TabIndex = 569
        Me.LabelControl19.Text = "Item"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(237, 265)
        Me.LabelControl18.Name = CallerVerifier.GetString2(-1144232486)
        Me.LabelControl18.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl18.TabIndex = 565
        Me.LabelControl18.Text = "Cduً Name"
        '
        'TextEdit9
        '
        Me.TextEdit9.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TextEdit9.Location = New System.Drawing.Point(307, 263)
        Me.TextEdit9.Name = CallerVerifier.GetString2(-1144342334)
        Me.TextEdit9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit9.Properties.Appearance.Options.UseFont = True
        Me.TextEdit9.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit9.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit9.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TextEdit9.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.TextEdit9.Size = New System.Drawing.Size(102, 22)
        Me.TextEdit9.TabIndex = 563
        '
        'SimpleButton8
        '
        Me.SimpleButton8.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton8.Location = New System.Drawing.Point(384, 52)
        Me.SimpleButton8.Name = CallerVerifier.GetString2(-1144003853)
        Me.SimpleButton8.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton8.TabIndex = 559
        Me.SimpleButton8.TabStop = False
        Me.SimpleButton8.Text = CallerVerifier.GetString2(-1144003853)
        '
        'SearchLookUpEdit5
        '
        Me.SearchLookUpEdit5.EditValue = ""
        Me.SearchLookUpEdit5.Location = New System.Drawing.Point(99, 52)
        Me.SearchLookUpEdit5.Name = CallerVerifier.GetString2(-1144113583)
        Me.SearchLookUpEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit5.Properties.NullText = ""
        Me.SearchLookUpEdit5.Properties.PopupView = Me.GridView5
        Me.SearchLookUpEdit5.Size = New System.Drawing.Size(283, 20)
        Me.SearchLookUpEdit5.TabIndex = 1
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = CallerVerifier.GetString2(-1144002133)
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(237, 157)
        Me.LabelControl11.Name = CallerVerifier.GetString2(-1144226547)
        Me.LabelControl11.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl11.TabIndex = 538
        Me.LabelControl11.Text = "Cduً Name"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(384, 26)
        Me.SimpleButton3.Name = CallerVerifier.GetString2(-1144060566)
        Me.SimpleButton3.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton3.TabIndex = 537
        Me.SimpleButton3.TabStop = False
        Me.SimpleButton3.Text = CallerVerifier.GetString2(-1144060566)
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(384, 217)
        Me.SimpleButton1.Name = "SimpleButton3"
        Me.SimpleButton1.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton1.TabIndex = 536
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton3"
        Me.SimpleButton1.ToolTip = "Create new Container"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(384, 100)
        Me.SimpleButton2.Name = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton2.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton2.TabIndex = 535
        Me.SimpleButton2.TabStop = False
        Me.SimpleButton2.Text = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton2.ToolTip = "Create new Container"
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel2.Appearance.Options.UseFont = True
        Me.CaptionLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CaptionLabel2.Location = New System.Drawing.Point(6, 55)
        Me.CaptionLabel2.Name = CallerVerifier.GetString2(-1144152354)
        Me.CaptionLabel2.Size = New System.Drawing.Size(49, 13)
        Me.CaptionLabel2.TabIndex = 514
        Me.CaptionLabel2.Text = CallerVerifier.GetString2(-1144046671)
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(99, 239)
        Me.TextEdit4.Name = CallerVerifier.GetString2(-1144342320)
        Me.TextEdit4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit4.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit4.TabIndex = 22
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(99, 126)
        Me.TextEdit5.Name = CallerVerifier.GetString2(-1144342362)
        Me.TextEdit5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit5.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit5.TabIndex = 16
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(7, 292)
        Me.LabelControl9.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelControl9.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl9.TabIndex = 530
        Me.LabelControl9.Text = CallerVerifier.GetString2(-1144343499)
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(99, 289)
        Me.TextEdit2.Name = CallerVerifier.GetString2(-1144342348)
        Me.TextEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit2.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit2.TabIndex = 25
        '
        'DescriptionLabel1
        '
        Me.DescriptionLabel1.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DescriptionLabel1.Appearance.Options.UseForeColor = True
        Me.DescriptionLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DescriptionLabel1.Location = New System.Drawing.Point(5, 179)
        Me.DescriptionLabel1.Name = CallerVerifier.GetString2(-1144058806)
        Me.DescriptionLabel1.Size = New System.Drawing.Size(41, 13)
        Me.DescriptionLabel1.TabIndex = 528
        Me.DescriptionLabel1.Text = "Descrip."
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(99, 176)
        Me.TextEdit3.Name = CallerVerifier.GetString2(-1144342376)
        Me.TextEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit3.Size = New System.Drawing.Size(310, 20)
        Me.TextEdit3.TabIndex = 19
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(5, 543)
        Me.LabelControl8.Name = "LabelControl9"
        Me.LabelControl8.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl8.TabIndex = 524
        Me.LabelControl8.Text = "Notes .........."
        '
        'SearchLookUpEdit2
        '
        Me.SearchLookUpEdit2.EditValue = ""
        Me.SearchLookUpEdit2.Location = New System.Drawing.Point(99, 217)
        Me.SearchLookUpEdit2.Name = CallerVerifier.GetString2(-1144342420)
        Me.SearchLookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit2.Properties.NullText = ""
        Me.SearchLookUpEdit2.Properties.PopupView = Me.GridView2
        Me.SearchLookUpEdit2.Size = New System.Drawing.Size(283, 20)
        Me.SearchLookUpEdit2.TabIndex = 21
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(7, 220)
        Me.LabelControl7.Name = "TextEdit4"
        Me.LabelControl7.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl7.TabIndex = 522
        Me.LabelControl7.Text = "Container"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(99, 541)
        Me.MemoEdit1.Name = "LabelControl12"
        Me.MemoEdit1.Size = New System.Drawing.Size(310, 38)
        Me.MemoEdit1.TabIndex = 27
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TextEdit1.Location = New System.Drawing.Point(307, 150)
        Me.TextEdit1.Name = "MemoEdit2"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TextEdit1.Properties.MaskSettings.Set("MaskManagerSignature", "12306234")
        Me.TextEdit1.Size = New System.Drawing.Size(102, 22)
        Me.TextEdit1.TabIndex = 17
        '
        'SearchLookUpEdit1
        '
        Me.SearchLookUpEdit1.EditValue = ""
        Me.SearchLookUpEdit1.Location = New System.Drawing.Point(99, 100)
        Me.SearchLookUpEdit1.Name = CallerVerifier.GetString2(-1144342452)
        Me.SearchLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit1.Properties.NullText = ""
        Me.SearchLookUpEdit1.Properties.PopupView = Me.GridView1
        Me.SearchLookUpEdit1.Size = New System.Drawing.Size(283, 20)
        Me.SearchLookUpEdit1.TabIndex = 15
        Me.SearchLookUpEdit1.TabStop = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "SearchLookUpEdit1View"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(7, 103)
        Me.LabelControl6.Name = CallerVerifier.GetString2(-1144238095)
        Me.LabelControl6.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl6.TabIndex = 337
        Me.LabelControl6.Text = "Shelves"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(99, 26)
        Me.LookUpEdit1.Name = "LabelControl4"
        Me.LookUpEdit1.Properties.BestFitRowCount = 100
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.DropDownRows = 10
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit1.Size = New System.Drawing.Size(283, 20)
        Me.LookUpEdit1.TabIndex = 9
        Me.LookUpEdit1.TabStop = False
        '
        'AreaExpirationLabel1
        '
        Me.AreaExpirationLabel1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AreaExpirationLabel1.Appearance.Options.UseFont = True
        Me.AreaExpirationLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.AreaExpirationLabel1.Location = New System.Drawing.Point(7, 29)
        Me.AreaExpirationLabel1.Name = CallerVerifier.GetString2(-1144226722)
        Me.AreaExpirationLabel1.Size = New System.Drawing.Size(74, 13)
        Me.AreaExpirationLabel1.TabIndex = 327
        Me.AreaExpirationLabel1.Text = "Area Expiration"
        '
        'GetSeparatorTop
        '
        Me.GetSeparatorTop.LineThickness = 2
        Me.GetSeparatorTop.Location = New System.Drawing.Point(99, 192)
        Me.GetSeparatorTop.Name = "SeparatorControl4"
        Me.GetSeparatorTop.Size = New System.Drawing.Size(310, 25)
        Me.GetSeparatorTop.TabIndex = 599
        '
        'GetSeparatorMiddle
        '
        Me.GetSeparatorMiddle.LineThickness = 2
        Me.GetSeparatorMiddle.Location = New System.Drawing.Point(99, 423)
        Me.GetSeparatorMiddle.Name = "SeparatorControl2"
        Me.GetSeparatorMiddle.Size = New System.Drawing.Size(310, 25)
        Me.GetSeparatorMiddle.TabIndex = 602
        '
        'GetSeparatorBottom
        '
        Me.GetSeparatorBottom.LineThickness = 2
        Me.GetSeparatorBottom.Location = New System.Drawing.Point(99, 307)
        Me.GetSeparatorBottom.Name = "SeparatorControl3"
        Me.GetSeparatorBottom.Size = New System.Drawing.Size(310, 25)
        Me.GetSeparatorBottom.TabIndex = 601
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.Location = New System.Drawing.Point(299, 9)
        Me.LookUpEdit2.Name = "Container12"
        Me.LookUpEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.MaxLength = 12
        Me.LookUpEdit2.Properties.NullText = ""
        Me.LookUpEdit2.Size = New System.Drawing.Size(142, 20)
        ToolTipTitleItem8.Text = "Refresh List"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.LookUpEdit2.SuperTip = SuperToolTip8
        Me.LookUpEdit2.TabIndex = 11
        '
        'LookUpEdit3
        '
        Me.LookUpEdit3.Location = New System.Drawing.Point(299, 35)
        Me.LookUpEdit3.Name = "CustomerLookup2"
        Me.LookUpEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit3.Properties.MaxLength = 12
        Me.LookUpEdit3.Properties.NullText = ""
        Me.LookUpEdit3.Size = New System.Drawing.Size(142, 20)
        Me.LookUpEdit3.TabIndex = 13
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(238, 38)
        Me.LabelControl3.Name = "LabelControl26"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 328
        Me.LabelControl3.Text = "Area Sup"
        '
        'OriginLabel
        '
        Me.OriginLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OriginLabel.Appearance.Options.UseFont = True
        Me.OriginLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.OriginLabel.Location = New System.Drawing.Point(238, 12)
        Me.OriginLabel.Name = "LabelControl7"
        Me.OriginLabel.Size = New System.Drawing.Size(43, 13)
        Me.OriginLabel.TabIndex = 101
        Me.OriginLabel.Text = "Origin"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(85, 9)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateEdit1.Properties.ShowWeekNumbers = True
        Me.DateEdit1.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit1.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(8, 12)
        Me.LabelControl1.Name = "LabelControl8"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 334
        Me.LabelControl1.Text = "Date Creation"
        '
        'TimeEdit1
        '
        Me.TimeEdit1.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.TimeEdit1.Location = New System.Drawing.Point(175, 9)
        Me.TimeEdit1.Name = "TimeEdit1"
        Me.TimeEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeEdit1.Properties.Mask.EditMask = "HH:mm:ss - dd/MM/yyyy"
        Me.TimeEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeEdit1.Size = New System.Drawing.Size(51, 20)
        Me.TimeEdit1.TabIndex = 7
        '
        'GetErrorProvider23
        '
        Me.GetErrorProvider23.ContainerControl = Me
        '
        'EntryEditForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 680)
        Me.Controls.Add(Me.TabControl)
        Me.IconOptions.Icon = CType(resources.GetObject("EntryEditForm7.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = CType(ImageResources.GetBitmap0172(), System.Drawing.Image)
        Me.KeyPreview = True
        Me.Name = "EntryEditForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ms_Drug_"
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage.ResumeLayout(False)
        Me.TabPage.PerformLayout()
        CType(Me.GetEnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLookUpEdit33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroupControl5.ResumeLayout(False)
        Me.GetGroupControl5.PerformLayout()
        CType(Me.GetCheckEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPictureEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCheckEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GetSortLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSearchLookUpEdit45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridView46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSeparatorControl48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GetTextEdit54.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit56.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit58.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSearchLookUpEdit59.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridView60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit67.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit69.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextEdit71.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLookupGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSeparatorTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSeparatorMiddle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSeparatorBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetErrorProvider23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
