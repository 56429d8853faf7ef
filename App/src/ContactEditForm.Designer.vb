Partial Class ContactEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContactEditForm))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoEdit3 = New DevExpress.XtraEditors.MemoEdit()
        Me.TabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.MemoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEdit4 = New DevExpress.XtraEditors.MemoEdit()
        Me.TabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.MemoEdit6 = New DevExpress.XtraEditors.MemoEdit()
        Me.TabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.MemoEdit5 = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.MemoEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.MemoEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(137, 55)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit5.Properties.MaxLength = 100
        Me.TextEdit5.Size = New System.Drawing.Size(221, 20)
        Me.TextEdit5.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(4, 58)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(98, 13)
        ToolTipTitleItem5.Text = "Help"
        ToolTipItem5.Text = "Συντομευμένη Ονομασία του οίκου/εταιρίας όπως είναι ευρέως γνωστή στην αγορά."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.LabelControl7.SuperTip = SuperToolTip5
        Me.LabelControl7.TabIndex = 575
        Me.LabelControl7.Text = "Συντομευμένη Ονομασία"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(4, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl6.TabIndex = 573
        Me.LabelControl6.Text = "Γενικά"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(137, 3)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.NullText = String.Empty
        Me.LookUpEdit1.Size = New System.Drawing.Size(136, 20)
        ToolTipTitleItem8.Text = "Help"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Πληκτρολογήστε τον κωδικό του πελάτη."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.LookUpEdit1.SuperTip = SuperToolTip8
        Me.LookUpEdit1.TabIndex = 1
        '
        'TextEdit3
        '
        Me.TextEdit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit3.Location = New System.Drawing.Point(137, 187)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit3.Size = New System.Drawing.Size(486, 20)
        Me.TextEdit3.TabIndex = 13
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(4, 187)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(101, 13)
        ToolTipTitleItem9.Text = "Help"
        ToolTipItem9.Text = resources.GetString("ToolTipItem9.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        SuperToolTip6.Items.Add(ToolTipItem9)
        Me.LabelControl3.SuperTip = SuperToolTip6
        Me.LabelControl3.TabIndex = 14
        Me.LabelControl3.Text = "Αφμ *"
        '
        'TextEdit4
        '
        Me.TextEdit4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit4.Location = New System.Drawing.Point(137, 161)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit4.Properties.MaxLength = 20
        Me.TextEdit4.Size = New System.Drawing.Size(486, 20)
        Me.TextEdit4.TabIndex = 11
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(4, 161)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(122, 13)
        ToolTipTitleItem1.Text = "Help"
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LabelControl4.SuperTip = SuperToolTip1
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "ΔΟΥ / Περιοχή *"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(4, 107)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(97, 13)
        ToolTipItem2.Text = "Διεύθυνση έδρας της επιχείρησης. Αν είναι πολλές γράψτε διεύθυνση τιμολόγησης."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.LabelControl5.SuperTip = SuperToolTip2
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "Διεύθυνση Έδρας"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(137, 81)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit1.Properties.MaxLength = 20
        Me.TextEdit1.Size = New System.Drawing.Size(221, 20)
        Me.TextEdit1.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(4, 81)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(118, 13)
        ToolTipTitleItem3.Text = "Help"
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.LabelControl1.SuperTip = SuperToolTip3
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Αριθμός Παραγγελίας"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(137, 29)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit2.Properties.MaxLength = 50
        Me.TextEdit2.Size = New System.Drawing.Size(221, 20)
        Me.TextEdit2.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(4, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(79, 13)
        ToolTipTitleItem4.Text = "Help"
        ToolTipItem4.Text = "Ονομασία του οίκου/εταιρίας όπως είναι αυτή σήμερα και πως ονομαζόταν στο παρελθ" &
    "όν αν υπάρχει."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.LabelControl2.SuperTip = SuperToolTip4
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Επωνυμία Εμφάνισης "
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.SimpleButton1.Location = New System.Drawing.Point(3, 411)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(141, 35)
        ToolTipTitleItem6.Text = "Είσοδος Πελατών"
        ToolTipItem6.Text = "Καρτέλες με στοιχεία των πελατών."
        SuperToolTip7.Items.Add(ToolTipTitleItem6)
        SuperToolTip7.Items.Add(ToolTipItem6)
        Me.SimpleButton1.SuperTip = SuperToolTip7
        Me.SimpleButton1.TabIndex = 617
        Me.SimpleButton1.Text = "Είσοδος Πελατών"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit1.Location = New System.Drawing.Point(139, 213)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.MemoEdit1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MemoEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.MemoEdit1.Size = New System.Drawing.Size(484, 153)
        Me.MemoEdit1.TabIndex = 15
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = ImageResources.GetBitmap22()
        Me.SimpleButton2.Location = New System.Drawing.Point(45, 339)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(91, 27)
        Me.SimpleButton2.TabIndex = 621
        Me.SimpleButton2.Text = "Πελάτης"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(2, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabPage = Me.TabPage1
        Me.TabControl1.Size = New System.Drawing.Size(636, 402)
        Me.TabControl1.TabIndex = 618
        Me.TabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4})
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SimpleButton9)
        Me.TabPage1.Controls.Add(Me.LabelControl17)
        Me.TabPage1.Controls.Add(Me.TextEdit13)
        Me.TabPage1.Controls.Add(Me.LabelControl15)
        Me.TabPage1.Controls.Add(Me.TextEdit11)
        Me.TabPage1.Controls.Add(Me.LabelControl16)
        Me.TabPage1.Controls.Add(Me.TextEdit12)
        Me.TabPage1.Controls.Add(Me.SimpleButton5)
        Me.TabPage1.Controls.Add(Me.SimpleButton4)
        Me.TabPage1.Controls.Add(Me.SimpleButton2)
        Me.TabPage1.Controls.Add(Me.LookUpEdit1)
        Me.TabPage1.Controls.Add(Me.MemoEdit1)
        Me.TabPage1.Controls.Add(Me.LabelControl2)
        Me.TabPage1.Controls.Add(Me.TextEdit5)
        Me.TabPage1.Controls.Add(Me.TextEdit2)
        Me.TabPage1.Controls.Add(Me.LabelControl7)
        Me.TabPage1.Controls.Add(Me.LabelControl1)
        Me.TabPage1.Controls.Add(Me.LabelControl6)
        Me.TabPage1.Controls.Add(Me.TextEdit1)
        Me.TabPage1.Controls.Add(Me.LabelControl5)
        Me.TabPage1.Controls.Add(Me.TextEdit3)
        Me.TabPage1.Controls.Add(Me.LabelControl3)
        Me.TabPage1.Controls.Add(Me.LabelControl4)
        Me.TabPage1.Controls.Add(Me.TextEdit4)
        Me.TabPage1.Controls.Add(Me.MemoEdit3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(634, 377)
        Me.TabPage1.Text = "Πελάτης"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = ImageResources.LoadBitmap112()
        Me.SimpleButton9.Location = New System.Drawing.Point(447, 78)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(184, 24)
        ToolTipTitleItem7.Text = "Help"
        ToolTipItem7.Text = "Προσθήκη νέου τύπου πελάτη."
        SuperToolTip9.Items.Add(ToolTipTitleItem7)
        SuperToolTip9.Items.Add(ToolTipItem7)
        Me.SimpleButton9.SuperTip = SuperToolTip9
        Me.SimpleButton9.TabIndex = 641
        Me.SimpleButton9.Text = "Προσθήκη"
        '
        'LabelControl17
        '
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(364, 58)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl17.TabIndex = 629
        Me.LabelControl17.Text = "Κωδικός Πουλ"
        '
        'TextEdit13
        '
        Me.TextEdit13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit13.Location = New System.Drawing.Point(447, 55)
        Me.TextEdit13.Name = "TextEdit13"
        Me.TextEdit13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit13.Properties.MaxLength = 100
        Me.TextEdit13.Size = New System.Drawing.Size(184, 20)
        Me.TextEdit13.TabIndex = 628
        '
        'LabelControl15
        '
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(301, 6)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl15.TabIndex = 627
        Me.LabelControl15.Text = "Εισαγωγή Κωδικού"
        '
        'TextEdit11
        '
        Me.TextEdit11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit11.Location = New System.Drawing.Point(392, 3)
        Me.TextEdit11.Name = "TextEdit11"
        Me.TextEdit11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit11.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextEdit11.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit11.Properties.MaxLength = 100
        Me.TextEdit11.Size = New System.Drawing.Size(239, 20)
        Me.TextEdit11.TabIndex = 626
        '
        'LabelControl16
        '
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(364, 32)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl16.TabIndex = 625
        Me.LabelControl16.Text = CallerVerifier.GetString2(-1142584866)
        '
        'TextEdit12
        '
        Me.TextEdit12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit12.Location = New System.Drawing.Point(447, 29)
        Me.TextEdit12.Name = "TextEdit12"
        Me.TextEdit12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit12.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextEdit12.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit12.Properties.MaxLength = 100
        Me.TextEdit12.Size = New System.Drawing.Size(184, 20)
        Me.TextEdit12.TabIndex = 624
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.SimpleButton5.Location = New System.Drawing.Point(0, 214)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(136, 27)
        ToolTipTitleItem10.Text = "Help"
        ToolTipItem10.Text = "Εισαγωγή/Επιστροφή Σε Είσοδος"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.SimpleButton5.SuperTip = SuperToolTip10
        Me.SimpleButton5.TabIndex = 623
        Me.SimpleButton5.Text = "Επιστροφή"
        Me.SimpleButton5.Visible = False
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.SimpleButton4.Location = New System.Drawing.Point(0, 247)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(136, 27)
        ToolTipTitleItem11.Text = "Help"
        ToolTipItem11.Text = resources.GetString("ToolTipItem11.Text")
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.SimpleButton4.SuperTip = SuperToolTip11
        Me.SimpleButton4.TabIndex = 622
        Me.SimpleButton4.Text = "Επιστροφή"
        Me.SimpleButton4.Visible = False
        '
        'MemoEdit3
        '
        Me.MemoEdit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit3.Location = New System.Drawing.Point(137, 107)
        Me.MemoEdit3.Name = "MemoEdit3"
        Me.MemoEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.MemoEdit3.Size = New System.Drawing.Size(486, 48)
        Me.MemoEdit3.TabIndex = 9
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SimpleButton10)
        Me.TabPage2.Controls.Add(Me.LabelControl18)
        Me.TabPage2.Controls.Add(Me.TextEdit14)
        Me.TabPage2.Controls.Add(Me.SimpleButton6)
        Me.TabPage2.Controls.Add(Me.SimpleButton7)
        Me.TabPage2.Controls.Add(Me.SimpleButton3)
        Me.TabPage2.Controls.Add(Me.LookUpEdit2)
        Me.TabPage2.Controls.Add(Me.MemoEdit2)
        Me.TabPage2.Controls.Add(Me.LabelControl8)
        Me.TabPage2.Controls.Add(Me.TextEdit6)
        Me.TabPage2.Controls.Add(Me.TextEdit7)
        Me.TabPage2.Controls.Add(Me.LabelControl9)
        Me.TabPage2.Controls.Add(Me.LabelControl10)
        Me.TabPage2.Controls.Add(Me.LabelControl11)
        Me.TabPage2.Controls.Add(Me.TextEdit8)
        Me.TabPage2.Controls.Add(Me.LabelControl12)
        Me.TabPage2.Controls.Add(Me.TextEdit9)
        Me.TabPage2.Controls.Add(Me.LabelControl13)
        Me.TabPage2.Controls.Add(Me.LabelControl14)
        Me.TabPage2.Controls.Add(Me.TextEdit10)
        Me.TabPage2.Controls.Add(Me.MemoEdit4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(634, 377)
        Me.TabPage2.Text = "Παραστατικά"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ImageOptions.Image = ImageResources.LoadBitmap112()
        Me.SimpleButton10.Location = New System.Drawing.Point(443, 52)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(184, 24)
        ToolTipTitleItem12.Text = "Help"
        ToolTipItem12.Text = "Προσθήκη νέου τύπου πελάτη."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.SimpleButton10.SuperTip = SuperToolTip12
        Me.SimpleButton10.TabIndex = 642
        Me.SimpleButton10.Text = "Προσθήκη"
        '
        'LabelControl18
        '
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(360, 32)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl18.TabIndex = 641
        Me.LabelControl18.Text = "Κωδικός Πουλ"
        '
        'TextEdit14
        '
        Me.TextEdit14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit14.Location = New System.Drawing.Point(443, 29)
        Me.TextEdit14.Name = "TextEdit14"
        Me.TextEdit14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit14.Properties.MaxLength = 100
        Me.TextEdit14.Size = New System.Drawing.Size(184, 20)
        Me.TextEdit14.TabIndex = 640
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.SimpleButton6.Location = New System.Drawing.Point(0, 214)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(136, 27)
        Me.SimpleButton6.TabIndex = 639
        Me.SimpleButton6.Text = "Επιστροφή"
        Me.SimpleButton6.Visible = False
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.SimpleButton7.Location = New System.Drawing.Point(0, 247)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(136, 27)
        ToolTipTitleItem13.Text = "Help"
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.SimpleButton7.SuperTip = SuperToolTip13
        Me.SimpleButton7.TabIndex = 638
        Me.SimpleButton7.Text = "Επιστροφή"
        Me.SimpleButton7.Visible = False
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = ImageResources.GetBitmap22()
        Me.SimpleButton3.Location = New System.Drawing.Point(45, 339)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(91, 27)
        Me.SimpleButton3.TabIndex = 637
        Me.SimpleButton3.Text = "Πελάτης"
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.Location = New System.Drawing.Point(137, 3)
        Me.LookUpEdit2.Name = "LookUpEdit2"
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.NullText = String.Empty
        Me.LookUpEdit2.Size = New System.Drawing.Size(136, 20)
        ToolTipTitleItem14.Text = "Help"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Πληκτρολογήστε τον κωδικό του πελάτη."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.LookUpEdit2.SuperTip = SuperToolTip14
        Me.LookUpEdit2.TabIndex = 622
        '
        'MemoEdit2
        '
        Me.MemoEdit2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit2.Location = New System.Drawing.Point(139, 213)
        Me.MemoEdit2.Name = "MemoEdit2"
        Me.MemoEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.MemoEdit2.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MemoEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.MemoEdit2.Size = New System.Drawing.Size(488, 153)
        Me.MemoEdit2.TabIndex = 634
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(4, 32)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(77, 13)
        ToolTipTitleItem15.Text = "Help"
        ToolTipItem15.Text = "Αντίστοιχος κωδικός από το πρόγραμμα γραμματείας του καταστήματος."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.LabelControl8.SuperTip = SuperToolTip15
        Me.LabelControl8.TabIndex = 625
        Me.LabelControl8.Text = "Κωδικός Πρωτ"
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(137, 55)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit6.Properties.MaxLength = 100
        Me.TextEdit6.Size = New System.Drawing.Size(208, 20)
        Me.TextEdit6.TabIndex = 624
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(137, 29)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit7.Properties.MaxLength = 50
        Me.TextEdit7.Size = New System.Drawing.Size(208, 20)
        Me.TextEdit7.TabIndex = 623
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(4, 58)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(98, 13)
        ToolTipTitleItem16.Text = "Help"
        ToolTipItem16.Text = "Συντομευμένη Ονομασία του οίκου/εταιρίας όπως είναι ευρέως γνωστή στην αγορά."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.LabelControl9.SuperTip = SuperToolTip16
        Me.LabelControl9.TabIndex = 636
        Me.LabelControl9.Text = "Συντομευμένη Ονομασία"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(4, 81)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(118, 13)
        ToolTipTitleItem17.Text = "Help"
        ToolTipItem17.Text = resources.GetString("ToolTipItem17.Text")
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.LabelControl10.SuperTip = SuperToolTip17
        Me.LabelControl10.TabIndex = 627
        Me.LabelControl10.Text = "Αριθμός Παραγγελίας"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(4, 6)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl11.TabIndex = 635
        Me.LabelControl11.Text = "Γενικά"
        '
        'TextEdit8
        '
        Me.TextEdit8.Location = New System.Drawing.Point(137, 81)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit8.Properties.MaxLength = 20
        Me.TextEdit8.Size = New System.Drawing.Size(208, 20)
        Me.TextEdit8.TabIndex = 626
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(4, 107)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl12.TabIndex = 629
        Me.LabelControl12.Text = "Διεύθυνση Έδρας"
        '
        'TextEdit9
        '
        Me.TextEdit9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit9.Location = New System.Drawing.Point(137, 187)
        Me.TextEdit9.Name = "TextEdit9"
        Me.TextEdit9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit9.Size = New System.Drawing.Size(490, 20)
        Me.TextEdit9.TabIndex = 632
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(4, 187)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(101, 13)
        ToolTipTitleItem18.Text = "Help"
        ToolTipItem18.Text = resources.GetString("ToolTipItem18.Text")
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.LabelControl13.SuperTip = SuperToolTip18
        Me.LabelControl13.TabIndex = 633
        Me.LabelControl13.Text = "Αφμ *"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(4, 161)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 13)
        ToolTipTitleItem19.Text = "Help"
        ToolTipItem19.Text = resources.GetString("ToolTipItem19.Text")
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.LabelControl14.SuperTip = SuperToolTip19
        Me.LabelControl14.TabIndex = 631
        Me.LabelControl14.Text = "ΔΟΥ / Περιοχή *"
        '
        'TextEdit10
        '
        Me.TextEdit10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit10.Location = New System.Drawing.Point(137, 161)
        Me.TextEdit10.Name = "TextEdit10"
        Me.TextEdit10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextEdit10.Properties.MaxLength = 20
        Me.TextEdit10.Size = New System.Drawing.Size(490, 20)
        Me.TextEdit10.TabIndex = 630
        '
        'MemoEdit4
        '
        Me.MemoEdit4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoEdit4.Location = New System.Drawing.Point(137, 107)
        Me.MemoEdit4.Name = "MemoEdit4"
        Me.MemoEdit4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.MemoEdit4.Size = New System.Drawing.Size(490, 48)
        Me.MemoEdit4.TabIndex = 628
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.MemoEdit6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(634, 377)
        Me.TabPage3.Text = "Αποθήκες"
        '
        'MemoEdit6
        '
        Me.MemoEdit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit6.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit6.Name = "MemoEdit6"
        Me.MemoEdit6.Size = New System.Drawing.Size(634, 377)
        Me.MemoEdit6.TabIndex = 565
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.MemoEdit5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(634, 377)
        Me.TabPage4.Text = "Σχόλια Επιχείρησης"
        '
        'MemoEdit5
        '
        Me.MemoEdit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit5.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit5.Name = "MemoEdit5"
        Me.MemoEdit5.Size = New System.Drawing.Size(634, 377)
        Me.MemoEdit5.TabIndex = 566
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ImageOptions.Image = ImageResources.GetBitmap1055()
        Me.SimpleButton8.Location = New System.Drawing.Point(150, 411)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(137, 35)
        ToolTipTitleItem20.Text = "Help"
        ToolTipItem20.Text = "Καρτέλα με στοιχεία παραλήπτη."
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.SimpleButton8.SuperTip = SuperToolTip20
        Me.SimpleButton8.TabIndex = 639
        Me.SimpleButton8.Text = "Παραλήπτης"
        Me.SimpleButton8.ToolTipTitle = "Καρτέλα Παραλήπτη"
        '
        'ContactEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 449)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.SimpleButton1)
        Me.IconOptions.Image = ImageResources.GetBitmap1045()
        Me.KeyPreview = True
        Me.Name = "ContactEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Πελάτες"
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.MemoEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.MemoEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
