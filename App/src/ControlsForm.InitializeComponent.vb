Partial Public NotInheritable Class ControlsForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem67 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem69 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem70 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem61 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem71 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem62 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem72 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip46 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem68 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip47 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem63 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem73 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip48 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem64 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem74 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CheckEdit51 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl52 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit48 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEdit3 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEdit18 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CheckedComboBoxEdit27 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEdit53 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl54 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEdit29 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TextEdit46 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEdit32 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckedComboBoxEdit34 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit44 = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateEdit6 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit7 = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl13 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl19 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl20 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage21 = New DevExpress.XtraTab.XtraTabPage()
        Me.MemoEdit22 = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl35 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton36 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit42 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit43 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton56 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CheckEdit51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl52.SuspendLayout()
        CType(Me.TextEdit48.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl54, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl54.SuspendLayout()
        CType(Me.CheckedComboBoxEdit29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit46.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit7.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.TextEdit24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl19.SuspendLayout()
        CType(Me.XtraTabControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl20.SuspendLayout()
        Me.XtraTabPage21.SuspendLayout()
        CType(Me.MemoEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl35.SuspendLayout()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit42.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label55)
        Me.GroupControl1.Controls.Add(Me.CheckEdit51)
        Me.GroupControl1.Controls.Add(Me.GroupControl52)
        Me.GroupControl1.Controls.Add(Me.CheckEdit53)
        Me.GroupControl1.Controls.Add(Me.GroupControl54)
        Me.GroupControl1.Controls.Add(Me.LabelControl49)
        Me.GroupControl1.Controls.Add(Me.TextEdit44)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.DateEdit6)
        Me.GroupControl1.Controls.Add(Me.DateEdit7)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 33)
        Me.GroupControl1.Name = "groupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(786, 250)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Connecting Front End To MySQL Server"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(239, 27)
        Me.Label55.Name = "MySQLPswdEdit"
        Me.Label55.Size = New System.Drawing.Size(13, 13)
        Me.Label55.TabIndex = 539
        Me.Label55.Text = "*"
        '
        'CheckEdit51
        '
        Me.CheckEdit51.EditValue = True
        Me.CheckEdit51.Location = New System.Drawing.Point(15, 51)
        Me.CheckEdit51.Name = "AutoReloadIfChangeDataEditFo413"
        Me.CheckEdit51.Properties.Caption = "Enable SSL"
        Me.CheckEdit51.Size = New System.Drawing.Size(83, 19)
        ToolTipTitleItem57.Text = "Info"
        ToolTipItem67.LeftIndent = 6
        ToolTipItem67.Text = "Technology that is becoming standard on modern MySQL Servers as more users acces" &
    "s them across the internet."
        SuperToolTip41.Items.Add(ToolTipTitleItem57)
        SuperToolTip41.Items.Add(ToolTipItem67)
        Me.CheckEdit51.SuperTip = SuperToolTip41
        Me.CheckEdit51.TabIndex = 538
        '
        'GroupControl52
        '
        Me.GroupControl52.Controls.Add(Me.TextEdit48)
        Me.GroupControl52.Controls.Add(Me.LabelControl47)
        Me.GroupControl52.Controls.Add(Me.CheckedComboBoxEdit3)
        Me.GroupControl52.Controls.Add(Me.LabelControl26)
        Me.GroupControl52.Controls.Add(Me.LabelControl2)
        Me.GroupControl52.Controls.Add(Me.CheckedComboBoxEdit18)
        Me.GroupControl52.Controls.Add(Me.CheckedComboBoxEdit27)
        Me.GroupControl52.Controls.Add(Me.LabelControl17)
        Me.GroupControl52.Controls.Add(Me.SimpleButton16)
        Me.GroupControl52.Location = New System.Drawing.Point(6, 79)
        Me.GroupControl52.Name = "groupControl10"
        Me.GroupControl52.Size = New System.Drawing.Size(331, 156)
        Me.GroupControl52.TabIndex = 537
        Me.GroupControl52.Text = "Enable SSL"
        '
        'TextEdit48
        '
        Me.TextEdit48.EditValue = "3306"
        Me.TextEdit48.Location = New System.Drawing.Point(291, 26)
        Me.TextEdit48.Name = "textEdit4"
        Me.TextEdit48.Properties.MaxLength = 5
        Me.TextEdit48.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem59.Text = "Info"
        ToolTipItem69.LeftIndent = 6
        ToolTipItem69.Text = "Standard Port Number that is used by MySQL (mySql)."
        SuperToolTip42.Items.Add(ToolTipTitleItem59)
        SuperToolTip42.Items.Add(ToolTipItem69)
        Me.TextEdit48.SuperTip = SuperToolTip42
        Me.TextEdit48.TabIndex = 114
        '
        'LabelControl47
        '
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl47.Location = New System.Drawing.Point(189, 29)
        Me.LabelControl47.Name = "labelControl4"
        Me.LabelControl47.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl47.TabIndex = 115
        Me.LabelControl47.Text = "MySQL Port"
        '
        'CheckedComboBoxEdit3
        '
        Me.CheckedComboBoxEdit3.Location = New System.Drawing.Point(15, 47)
        Me.CheckedComboBoxEdit3.Name = "MySQLUserEdit"
        Me.CheckedComboBoxEdit3.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit3.Properties.DropDownRows = 14
        Me.CheckedComboBoxEdit3.Properties.SelectAllItemCaption = "Enter DB"
        Me.CheckedComboBoxEdit3.Size = New System.Drawing.Size(302, 20)
        Me.CheckedComboBoxEdit3.TabIndex = 98
        '
        'LabelControl26
        '
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(15, 110)
        Me.LabelControl26.Name = "labelControl16"
        Me.LabelControl26.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl26.TabIndex = 104
        Me.LabelControl26.Text = "MySQL Local Backup Paths"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(15, 29)
        Me.LabelControl2.Name = "MySQLDbCEdit"
        Me.LabelControl2.Size = New System.Drawing.Size(115, 13)
        Me.LabelControl2.TabIndex = 99
        Me.LabelControl2.Text = "MySQL Database Name"
        '
        'CheckedComboBoxEdit18
        '
        Me.CheckedComboBoxEdit18.Location = New System.Drawing.Point(15, 85)
        Me.CheckedComboBoxEdit18.Name = "ConnectMySQLSim041"
        Me.CheckedComboBoxEdit18.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit18.Properties.DropDownRows = 9
        Me.CheckedComboBoxEdit18.Properties.SelectAllItemCaption = "Enter DB"
        Me.CheckedComboBoxEdit18.Size = New System.Drawing.Size(275, 20)
        Me.CheckedComboBoxEdit18.TabIndex = 100
        '
        'CheckedComboBoxEdit27
        '
        Me.CheckedComboBoxEdit27.Location = New System.Drawing.Point(15, 126)
        Me.CheckedComboBoxEdit27.Name = "ProgressBarControl1"
        Me.CheckedComboBoxEdit27.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit27.Properties.DropDownRows = 9
        Me.CheckedComboBoxEdit27.Properties.SelectAllItemCaption = "Enter DB"
        Me.CheckedComboBoxEdit27.Size = New System.Drawing.Size(302, 20)
        Me.CheckedComboBoxEdit27.TabIndex = 103
        '
        'LabelControl17
        '
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(15, 69)
        Me.LabelControl17.Name = "ConnectMySQLServerTestButton"
        Me.LabelControl17.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl17.TabIndex = 101
        Me.LabelControl17.Text = "Host"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Image = ImageResources.GetBitmap42()
        Me.SimpleButton16.Location = New System.Drawing.Point(292, 85)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(26, 20)
        Me.SimpleButton16.TabIndex = 102
        Me.SimpleButton16.TabStop = False
        Me.SimpleButton16.ToolTip = ""
        '
        'CheckEdit53
        '
        Me.CheckEdit53.EditValue = True
        Me.CheckEdit53.Location = New System.Drawing.Point(426, 54)
        Me.CheckEdit53.Name = "SSLModeEdit"
        Me.CheckEdit53.Properties.Caption = "Enable SSL"
        Me.CheckEdit53.Size = New System.Drawing.Size(83, 19)
        ToolTipTitleItem60.Text = "Info"
        ToolTipItem70.LeftIndent = 6
        ToolTipItem70.Text = "Technology that is becoming standard on modern MySQL Servers as more users acces" &
    "s them across the internet."
        SuperToolTip43.Items.Add(ToolTipTitleItem60)
        SuperToolTip43.Items.Add(ToolTipItem70)
        Me.CheckEdit53.SuperTip = SuperToolTip43
        Me.CheckEdit53.TabIndex = 536
        '
        'GroupControl54
        '
        Me.GroupControl54.Controls.Add(Me.labelControl10)
        Me.GroupControl54.Controls.Add(Me.CheckedComboBoxEdit29)
        Me.GroupControl54.Controls.Add(Me.TextEdit46)
        Me.GroupControl54.Controls.Add(Me.LabelControl28)
        Me.GroupControl54.Controls.Add(Me.CheckedComboBoxEdit32)
        Me.GroupControl54.Controls.Add(Me.LabelControl31)
        Me.GroupControl54.Controls.Add(Me.SimpleButton30)
        Me.GroupControl54.Controls.Add(Me.CheckedComboBoxEdit34)
        Me.GroupControl54.Controls.Add(Me.LabelControl33)
        Me.GroupControl54.Location = New System.Drawing.Point(415, 79)
        Me.GroupControl54.Name = "groupControl2"
        Me.GroupControl54.Size = New System.Drawing.Size(340, 156)
        Me.GroupControl54.TabIndex = 116
        Me.GroupControl54.Text = "Enable SSL"
        '
        'labelControl10
        '
        Me.labelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.labelControl10.Location = New System.Drawing.Point(174, 27)
        Me.labelControl10.Name = "labelControl10"
        Me.labelControl10.Size = New System.Drawing.Size(109, 13)
        Me.labelControl10.TabIndex = 117
        Me.labelControl10.Text = "Root Folder MySQL"
        '
        'CheckedComboBoxEdit29
        '
        Me.CheckedComboBoxEdit29.Location = New System.Drawing.Point(13, 46)
        Me.CheckedComboBoxEdit29.Name = "PortSQLEdiu"
        Me.CheckedComboBoxEdit29.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit29.Properties.DropDownRows = 14
        Me.CheckedComboBoxEdit29.Properties.SelectAllItemCaption = "Enter DB"
        Me.CheckedComboBoxEdit29.Size = New System.Drawing.Size(302, 20)
        Me.CheckedComboBoxEdit29.TabIndex = 105
        '
        'TextEdit46
        '
        Me.TextEdit46.EditValue = "C:\"
        Me.TextEdit46.Location = New System.Drawing.Point(289, 24)
        Me.TextEdit46.Name = "textEdit8"
        Me.TextEdit46.Properties.MaxLength = 0
        Me.TextEdit46.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem61.Text = "Info"
        ToolTipItem71.LeftIndent = 6
        ToolTipItem71.Text = "Root Folder at MySQL (with Import or Export ) support. following () will automati" &
    "cally recreate every month (backup data, update blank fields)."
        SuperToolTip44.Items.Add(ToolTipTitleItem61)
        SuperToolTip44.Items.Add(ToolTipItem71)
        Me.TextEdit46.SuperTip = SuperToolTip44
        Me.TextEdit46.TabIndex = 116
        '
        'LabelControl28
        '
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.Location = New System.Drawing.Point(13, 28)
        Me.LabelControl28.Name = "labelControl9"
        Me.LabelControl28.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl28.TabIndex = 106
        Me.LabelControl28.Text = "MySQL User Name"
        '
        'CheckedComboBoxEdit32
        '
        Me.CheckedComboBoxEdit32.Location = New System.Drawing.Point(13, 84)
        Me.CheckedComboBoxEdit32.Name = "LocalMySQLServerManage"
        Me.CheckedComboBoxEdit32.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit32.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit32.Properties.DropDownRows = 9
        Me.CheckedComboBoxEdit32.Properties.SelectAllItemCaption = "Enter DB"
        Me.CheckedComboBoxEdit32.Size = New System.Drawing.Size(275, 20)
        Me.CheckedComboBoxEdit32.TabIndex = 107
        '
        'LabelControl31
        '
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl31.Location = New System.Drawing.Point(13, 68)
        Me.LabelControl31.Name = "labelControl8"
        Me.LabelControl31.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl31.TabIndex = 108
        Me.LabelControl31.Text = "MySQL Port"
        '
        'SimpleButton30
        '
        Me.SimpleButton30.Image = ImageResources.GetBitmap42()
        Me.SimpleButton30.Location = New System.Drawing.Point(289, 84)
        Me.SimpleButton30.Name = "SimpleButton30"
        Me.SimpleButton30.Size = New System.Drawing.Size(26, 20)
        Me.SimpleButton30.TabIndex = 109
        Me.SimpleButton30.TabStop = False
        Me.SimpleButton30.ToolTip = ""
        '
        'CheckedComboBoxEdit34
        '
        Me.CheckedComboBoxEdit34.Location = New System.Drawing.Point(13, 125)
        Me.CheckedComboBoxEdit34.Name = "IPSQLEdit"
        Me.CheckedComboBoxEdit34.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit34.Properties.DropDownRows = 9
        Me.CheckedComboBoxEdit34.Properties.SelectAllItemCaption = "Enter DB"
        Me.CheckedComboBoxEdit34.Size = New System.Drawing.Size(302, 20)
        Me.CheckedComboBoxEdit34.TabIndex = 110
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl33.Location = New System.Drawing.Point(13, 109)
        Me.LabelControl33.Name = "labelControl5"
        Me.LabelControl33.Size = New System.Drawing.Size(116, 13)
        Me.LabelControl33.TabIndex = 111
        Me.LabelControl33.Text = "Ping Address Database"
        '
        'LabelControl49
        '
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl49.Location = New System.Drawing.Point(73, 27)
        Me.LabelControl49.Name = "labelControl6"
        Me.LabelControl49.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl49.TabIndex = 113
        Me.LabelControl49.Text = "MySQL Main Server "
        '
        'TextEdit44
        '
        Me.TextEdit44.EditValue = ""
        Me.TextEdit44.Location = New System.Drawing.Point(207, 24)
        Me.TextEdit44.Name = "HostSQLEdik"
        Me.TextEdit44.Properties.MaxLength = 1
        Me.TextEdit44.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem62.Text = "Info"
        ToolTipItem72.LeftIndent = 6
        ToolTipItem72.Text = "this server and the system that is being connected to if blank the Main Password " &
    "will show"
        SuperToolTip45.Items.Add(ToolTipTitleItem62)
        SuperToolTip45.Items.Add(ToolTipItem72)
        Me.TextEdit44.SuperTip = SuperToolTip45
        Me.TextEdit44.TabIndex = 112
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(288, 53)
        Me.Label4.Name = "PasswordSQLEdit"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Port"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(288, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = ""
        '
        'DateEdit6
        '
        Me.DateEdit6.EditValue = Nothing
        Me.DateEdit6.Location = New System.Drawing.Point(320, 50)
        Me.DateEdit6.Name = "DateEditDB"
        Me.DateEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit6.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.DateEdit6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit6.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.DateEdit6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit6.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.DateEdit6.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit6.Properties.ShowWeekNumbers = True
        Me.DateEdit6.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit6.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit6.TabIndex = 2
        '
        'DateEdit7
        '
        Me.DateEdit7.EditValue = Nothing
        Me.DateEdit7.Location = New System.Drawing.Point(320, 24)
        Me.DateEdit7.Name = "DateEdit1"
        Me.DateEdit7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit7.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.DateEdit7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit7.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.DateEdit7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit7.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.DateEdit7.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit7.Properties.ShowWeekNumbers = True
        Me.DateEdit7.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit7.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit7.TabIndex = 1
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.SimpleButton23)
        Me.GroupControl8.Controls.Add(Me.TextEdit24)
        Me.GroupControl8.Controls.Add(Me.LabelControl25)
        Me.GroupControl8.Controls.Add(Me.SimpleButton9)
        Me.GroupControl8.Controls.Add(Me.TextEdit10)
        Me.GroupControl8.Controls.Add(Me.LabelControl11)
        Me.GroupControl8.Location = New System.Drawing.Point(3, 289)
        Me.GroupControl8.Name = "DropboxGroup"
        Me.GroupControl8.Size = New System.Drawing.Size(388, 117)
        Me.GroupControl8.TabIndex = 527
        Me.GroupControl8.Text = "Dropbox Connection Data"
        '
        'SimpleButton23
        '
        Me.SimpleButton23.Location = New System.Drawing.Point(354, 89)
        Me.SimpleButton23.Name = "ButtonEdit57"
        Me.SimpleButton23.Size = New System.Drawing.Size(22, 20)
        Me.SimpleButton23.TabIndex = 140
        Me.SimpleButton23.Text = "*"
        Me.SimpleButton23.ToolTip = "Dropbox Account Database in Password Field"
        '
        'TextEdit24
        '
        Me.TextEdit24.Location = New System.Drawing.Point(14, 89)
        Me.TextEdit24.Name = "TextEdit39"
        Me.TextEdit24.Size = New System.Drawing.Size(340, 20)
        Me.TextEdit24.TabIndex = 139
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Location = New System.Drawing.Point(14, 70)
        Me.LabelControl25.Name = "labelControl2"
        Me.LabelControl25.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl25.TabIndex = 138
        Me.LabelControl25.Text = "Dropbox Destination"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(354, 47)
        Me.SimpleButton9.Name = "SimpleButton1"
        Me.SimpleButton9.Size = New System.Drawing.Size(22, 20)
        Me.SimpleButton9.TabIndex = 137
        Me.SimpleButton9.Text = "*"
        Me.SimpleButton9.ToolTip = "Dropbox Account Database in Password Field"
        '
        'TextEdit10
        '
        Me.TextEdit10.Location = New System.Drawing.Point(14, 47)
        Me.TextEdit10.Name = "ButtonEdit56"
        Me.TextEdit10.Size = New System.Drawing.Size(340, 20)
        Me.TextEdit10.TabIndex = 136
        '
        'LabelControl11
        '
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(14, 28)
        Me.LabelControl11.Name = "labelControl3"
        Me.LabelControl11.Size = New System.Drawing.Size(187, 13)
        Me.LabelControl11.TabIndex = 135
        Me.LabelControl11.Text = "Dropbox Account Name or E-Mail"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(458, 637)
        Me.LabelControl12.Name = "labelControl1"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 116
        Me.LabelControl12.Text = "Status"
        '
        'ProgressBarControl13
        '
        Me.ProgressBarControl13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl13.Location = New System.Drawing.Point(5, 656)
        Me.ProgressBarControl13.Name = "progressPanel1"
        Me.ProgressBarControl13.Properties.ShowTitle = True
        Me.ProgressBarControl13.Properties.Step = 1
        Me.ProgressBarControl13.Size = New System.Drawing.Size(952, 31)
        Me.ProgressBarControl13.TabIndex = 115
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Image = ImageResources.GetBitmap090()
        Me.SimpleButton14.Location = New System.Drawing.Point(15, 412)
        Me.SimpleButton14.Name = "SimpleButton2"
        Me.SimpleButton14.Size = New System.Drawing.Size(99, 31)
        Me.SimpleButton14.TabIndex = 531
        Me.SimpleButton14.Text = "Create TABLE"
        Me.SimpleButton14.Visible = False
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Image = ImageResources.LoadBitmap094()
        Me.SimpleButton15.Location = New System.Drawing.Point(793, 375)
        Me.SimpleButton15.Name = "CekDB"
        Me.SimpleButton15.Size = New System.Drawing.Size(160, 31)
        Me.SimpleButton15.TabIndex = 530
        Me.SimpleButton15.Text = "Check All Connections"
        '
        'GroupControl19
        '
        Me.GroupControl19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl19.Controls.Add(Me.XtraTabControl20)
        Me.GroupControl19.Location = New System.Drawing.Point(3, 449)
        Me.GroupControl19.Name = "GroupControl2"
        Me.GroupControl19.Size = New System.Drawing.Size(957, 182)
        Me.GroupControl19.TabIndex = 532
        Me.GroupControl19.Text = "Email Backup"
        '
        'XtraTabControl20
        '
        Me.XtraTabControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl20.Location = New System.Drawing.Point(2, 21)
        Me.XtraTabControl20.Name = "xtrTabControl1"
        Me.XtraTabControl20.SelectedTabPage = Me.XtraTabPage21
        Me.XtraTabControl20.Size = New System.Drawing.Size(953, 159)
        Me.XtraTabControl20.TabIndex = 0
        Me.XtraTabControl20.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage21})
        '
        'XtraTabPage21
        '
        Me.XtraTabPage21.Controls.Add(Me.MemoEdit22)
        Me.XtraTabPage21.Name = "xtraTabPagFrontEnds"
        Me.XtraTabPage21.Size = New System.Drawing.Size(947, 131)
        Me.XtraTabPage21.Text = "Front End"
        '
        'MemoEdit22
        '
        Me.MemoEdit22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit22.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit22.Name = "SQLTestStringNotif"
        Me.MemoEdit22.Properties.ReadOnly = True
        Me.MemoEdit22.Size = New System.Drawing.Size(947, 131)
        Me.MemoEdit22.TabIndex = 515
        '
        'GroupControl35
        '
        Me.GroupControl35.Controls.Add(Me.SimpleButton36)
        Me.GroupControl35.Controls.Add(Me.TextEdit37)
        Me.GroupControl35.Controls.Add(Me.LabelControl38)
        Me.GroupControl35.Controls.Add(Me.SimpleButton39)
        Me.GroupControl35.Controls.Add(Me.TextEdit40)
        Me.GroupControl35.Controls.Add(Me.LabelControl41)
        Me.GroupControl35.Location = New System.Drawing.Point(401, 289)
        Me.GroupControl35.Name = "EmailBackup"
        Me.GroupControl35.Size = New System.Drawing.Size(388, 118)
        Me.GroupControl35.TabIndex = 533
        Me.GroupControl35.Text = "Dropbox Connection Data"
        '
        'SimpleButton36
        '
        Me.SimpleButton36.Location = New System.Drawing.Point(354, 89)
        Me.SimpleButton36.Name = "EmailBackupEmailEdit"
        Me.SimpleButton36.Size = New System.Drawing.Size(22, 20)
        Me.SimpleButton36.TabIndex = 140
        Me.SimpleButton36.Text = "*"
        Me.SimpleButton36.ToolTip = "Dropbox Account Database in Password Field"
        '
        'TextEdit37
        '
        Me.TextEdit37.Location = New System.Drawing.Point(14, 89)
        Me.TextEdit37.Name = "EmailBackupPasswordEdit"
        Me.TextEdit37.Size = New System.Drawing.Size(340, 20)
        Me.TextEdit37.TabIndex = 139
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Location = New System.Drawing.Point(14, 70)
        Me.LabelControl38.Name = "ButtonEdit2"
        Me.LabelControl38.Size = New System.Drawing.Size(154, 13)
        Me.LabelControl38.TabIndex = 138
        Me.LabelControl38.Text = "Password E-Mail / Mail Apps"
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Location = New System.Drawing.Point(354, 47)
        Me.SimpleButton39.Name = "EmailBackupTestEmail"
        Me.SimpleButton39.Size = New System.Drawing.Size(22, 20)
        Me.SimpleButton39.TabIndex = 137
        Me.SimpleButton39.Text = "*"
        Me.SimpleButton39.ToolTip = "Dropbox Account Database in Password Field"
        '
        'TextEdit40
        '
        Me.TextEdit40.Location = New System.Drawing.Point(14, 47)
        Me.TextEdit40.Name = "EmailBackupDefaultEdit"
        Me.TextEdit40.Size = New System.Drawing.Size(340, 20)
        Me.TextEdit40.TabIndex = 136
        '
        'LabelControl41
        '
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.Location = New System.Drawing.Point(14, 28)
        Me.LabelControl41.Name = "labelControl13"
        Me.LabelControl41.Size = New System.Drawing.Size(174, 13)
        Me.LabelControl41.TabIndex = 135
        Me.LabelControl41.Text = "E-Mail Default Mailing Backup"
        '
        'CheckEdit42
        '
        Me.CheckEdit42.Location = New System.Drawing.Point(549, 424)
        Me.CheckEdit42.Name = "CheckEdit12"
        Me.CheckEdit42.Properties.Caption = "AutoBackup"
        Me.CheckEdit42.Size = New System.Drawing.Size(141, 19)
        ToolTipTitleItem58.Text = "Info"
        ToolTipItem68.LeftIndent = 6
        ToolTipItem68.Text = ""
        SuperToolTip46.Items.Add(ToolTipTitleItem58)
        SuperToolTip46.Items.Add(ToolTipItem68)
        Me.CheckEdit42.SuperTip = SuperToolTip46
        Me.CheckEdit42.TabIndex = 534
        '
        'CheckEdit43
        '
        Me.CheckEdit43.EditValue = True
        Me.CheckEdit43.Location = New System.Drawing.Point(413, 424)
        Me.CheckEdit43.Name = "CheckEdit57"
        Me.CheckEdit43.Properties.Caption = "Shared Folder Mode"
        Me.CheckEdit43.Size = New System.Drawing.Size(118, 19)
        ToolTipTitleItem63.Text = "Info"
        ToolTipItem73.LeftIndent = 6
        ToolTipItem73.Text = "Technology that is becoming standard on modern MySQL Servers as more users acces" &
    "s them across the internet."
        SuperToolTip47.Items.Add(ToolTipTitleItem63)
        SuperToolTip47.Items.Add(ToolTipItem73)
        Me.CheckEdit43.SuperTip = SuperToolTip47
        Me.CheckEdit43.TabIndex = 535
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl50.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl50.Location = New System.Drawing.Point(30, 3)
        Me.LabelControl50.Name = "MysqlIPEdit"
        Me.LabelControl50.Size = New System.Drawing.Size(660, 13)
        ToolTipTitleItem64.Text = "Info"
        ToolTipItem74.LeftIndent = 6
        ToolTipItem74.Text = ""
        SuperToolTip48.Items.Add(ToolTipTitleItem64)
        SuperToolTip48.Items.Add(ToolTipItem74)
        Me.LabelControl50.SuperTip = SuperToolTip48
        Me.LabelControl50.TabIndex = 536
        Me.LabelControl50.Text = "Checking your MySQL Database : Path f://"
        '
        'SimpleButton56
        '
        Me.SimpleButton56.Image = ImageResources.GetBitmap99()
        Me.SimpleButton56.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton56.Location = New System.Drawing.Point(793, 412)
        Me.SimpleButton56.Name = "SimpleButton56"
        Me.SimpleButton56.Size = New System.Drawing.Size(160, 31)
        Me.SimpleButton56.TabIndex = 539
        Me.SimpleButton56.TabStop = False
        Me.SimpleButton56.Text = ""
        '
        'ControlsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 695)
        Me.Controls.Add(Me.SimpleButton56)
        Me.Controls.Add(Me.LabelControl50)
        Me.Controls.Add(Me.CheckEdit43)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.CheckEdit42)
        Me.Controls.Add(Me.GroupControl35)
        Me.Controls.Add(Me.GroupControl19)
        Me.Controls.Add(Me.ProgressBarControl13)
        Me.Controls.Add(Me.SimpleButton14)
        Me.Controls.Add(Me.SimpleButton15)
        Me.Controls.Add(Me.GroupControl8)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "MySqlSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MySqlSetting"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CheckEdit51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl52, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl52.ResumeLayout(False)
        Me.GroupControl52.PerformLayout()
        CType(Me.TextEdit48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl54, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl54.ResumeLayout(False)
        Me.GroupControl54.PerformLayout()
        CType(Me.CheckedComboBoxEdit29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit7.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.TextEdit24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl19.ResumeLayout(False)
        CType(Me.XtraTabControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl20.ResumeLayout(False)
        Me.XtraTabPage21.ResumeLayout(False)
        CType(Me.MemoEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl35.ResumeLayout(False)
        Me.GroupControl35.PerformLayout()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.BranchCheckedComboBoxEdit = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.BranchCheckedComboBoxEdit2 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.BranchTitleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.kas_tree = New DevExpress.XtraEditors.LookUpEdit()
        Me.cari_tree = New DevExpress.XtraEditors.LookUpEdit()
        Me.Controls.Add(DockedPanel(Me.BranchCheckedComboBoxEdit, Me.BranchCheckedComboBoxEdit2, Me.BranchTitleTextEdit, Me.kas_tree, Me.cari_tree))
    End Sub

#End Region

End Class
