Partial Public NotInheritable Class DataEntryForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm3))
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label110 = New DevExpress.XtraEditors.LabelControl()
        Me.TransparentColor = New DevExpress.XtraEditors.TextEdit()
        Me.Label108 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.Label106 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton82 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchBox = New DevExpress.XtraEditors.TextEdit()
        Me.NumericUpDown31 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.NumericUpDown29 = New DevExpress.XtraEditors.TextEdit()
        Me.NameBox = New DevExpress.XtraEditors.TextEdit()
        Me.AddressBox = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneBox = New DevExpress.XtraEditors.TextEdit()
        Me.EmailBox = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.Label45_3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7_3 = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.DateTimePicker5_3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateTimePicker1_3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.Label27 = New DevExpress.XtraEditors.LabelControl()
        Me.NumericUpDown20 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2_4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.Label19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1_6_3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1_7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.DateTimePicker1_4 = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit4_5 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.NotesBox = New DevExpress.XtraEditors.TextEdit()
        Me.TitleBox = New DevExpress.XtraEditors.TextEdit()
        Me.CommentBox = New DevExpress.XtraEditors.TextEdit()
        Me.Panel10 = New DevExpress.XtraEditors.TextEdit()
        Me.Panel9 = New DevExpress.XtraEditors.TextEdit()
        Me.NumericUpDown23_3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox5_35 = New DevExpress.XtraEditors.TextEdit()
        Me.Panel29 = New DevExpress.XtraEditors.LabelControl()
        Me.NumericUpDown1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label21 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1_7 = New DevExpress.XtraEditors.TextEdit()
        Me.NumericUpDown9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.Panel33 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.NumericUpDown33 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckBox21 = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.Label1_52 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1_9 = New DevExpress.XtraEditors.CheckEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrencyKES = New DevExpress.XtraEditors.TextEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TransparentColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimePicker5_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimePicker1_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2_4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1_7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimePicker1_4.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimePicker1_4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.NotesBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox5_35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1_7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1_9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.ItemsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryTab.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowMenu.SuspendLayout()
        CType(Me.HistoryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrencyKES.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label110)
        Me.GroupControl1.Controls.Add(Me.TransparentColor)
        Me.GroupControl1.Controls.Add(Me.Label108)
        Me.GroupControl1.Controls.Add(Me.TextEdit3)
        Me.GroupControl1.Controls.Add(Me.Label106)
        Me.GroupControl1.Controls.Add(Me.TextEdit37)
        Me.GroupControl1.Controls.Add(Me.SimpleButton82)
        Me.GroupControl1.Location = New System.Drawing.Point(2, 0)
        Me.GroupControl1.Name = CallerVerifier.GetString2(-1144240490)
        Me.GroupControl1.Size = New System.Drawing.Size(571, 94)
        Me.GroupControl1.TabIndex = 260
        Me.GroupControl1.Text = CallerVerifier.GetString2(-1144204401)
        '
        'Label110
        '
        Me.Label110.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label110.Location = New System.Drawing.Point(506, 63)
        Me.Label110.Name = CallerVerifier.GetString2(-1144054149)
        Me.Label110.Size = New System.Drawing.Size(40, 13)
        Me.Label110.TabIndex = 281
        Me.Label110.Text = CallerVerifier.GetString2(-1143564038)
        '
        'TransparentColor
        '
        Me.TransparentColor.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.TransparentColor.Location = New System.Drawing.Point(442, 60)
        Me.TransparentColor.Name = CallerVerifier.GetString2(-1143564083)
        Me.TransparentColor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TransparentColor.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TransparentColor.Properties.Appearance.Options.UseFont = True
        Me.TransparentColor.Properties.Appearance.Options.UseTextOptions = True
        Me.TransparentColor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TransparentColor.Size = New System.Drawing.Size(58, 20)
        Me.TransparentColor.TabIndex = 280
        '
        'Label108
        '
        Me.Label108.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label108.Location = New System.Drawing.Point(15, 63)
        Me.Label108.Name = CallerVerifier.GetString2(-1144102510)
        Me.Label108.Size = New System.Drawing.Size(201, 13)
        Me.Label108.TabIndex = 265
        Me.Label108.Text = CallerVerifier.GetString2(-1143564067)
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = CallerVerifier.GetString2(-1144028248)
        Me.TextEdit3.Location = New System.Drawing.Point(222, 60)
        Me.TextEdit3.Name = CallerVerifier.GetString2(-1143323445)
        Me.TextEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit3.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit3.Properties.Appearance.Options.UseFont = True
        Me.TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit3.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit3.TabIndex = 264
        '
        'Label106
        '
        Me.Label106.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label106.Location = New System.Drawing.Point(15, 37)
        Me.Label106.Name = CallerVerifier.GetString2(-1144102443)
        Me.Label106.Size = New System.Drawing.Size(92, 13)
        Me.Label106.TabIndex = 263
        Me.Label106.Text = CallerVerifier.GetString2(-1144788651)
        '
        'TextEdit37
        '
        Me.TextEdit37.Location = New System.Drawing.Point(113, 34)
        Me.TextEdit37.Name = CallerVerifier.GetString2(-1144163779)
        Me.TextEdit37.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit37.Size = New System.Drawing.Size(387, 20)
        Me.TextEdit37.TabIndex = 27
        '
        'SimpleButton82
        '
        Me.SimpleButton82.Location = New System.Drawing.Point(500, 34)
        Me.SimpleButton82.Name = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton82.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton82.TabIndex = 28
        Me.SimpleButton82.Text = CallerVerifier.GetString2(-1144056449)
        '
        'OpenFileDialog5
        '
        Me.OpenFileDialog5.RestoreDirectory = True
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.SearchLabel)
        Me.GroupControl3.Controls.Add(Me.CodeLabel)
        Me.GroupControl3.Controls.Add(Me.SearchBox)
        Me.GroupControl3.Controls.Add(Me.NumericUpDown31)
        Me.GroupControl3.Controls.Add(Me.TextEdit5)
        Me.GroupControl3.Controls.Add(Me.TextEdit28)
        Me.GroupControl3.Controls.Add(Me.NumericUpDown29)
        Me.GroupControl3.Controls.Add(Me.NameBox)
        Me.GroupControl3.Controls.Add(Me.AddressBox)
        Me.GroupControl3.Controls.Add(Me.PhoneBox)
        Me.GroupControl3.Controls.Add(Me.EmailBox)
        Me.GroupControl3.Controls.Add(Me.TextEdit8)
        Me.GroupControl3.Controls.Add(Me.TextEdit9)
        Me.GroupControl3.Controls.Add(Me.Label45_3)
        Me.GroupControl3.Controls.Add(Me.TextEdit7_3)
        Me.GroupControl3.Controls.Add(Me.CheckEdit1)
        Me.GroupControl3.Controls.Add(Me.DateTimePicker5_3)
        Me.GroupControl3.Controls.Add(Me.TextEdit7)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.DateTimePicker1_3)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.TextEdit10)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.TextEdit11)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.TextEdit12)
        Me.GroupControl3.Controls.Add(Me.Label27)
        Me.GroupControl3.Controls.Add(Me.NumericUpDown20)
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Controls.Add(Me.TextEdit2_4)
        Me.GroupControl3.Controls.Add(Me.TextEdit13)
        Me.GroupControl3.Controls.Add(Me.Label19)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.LookUpEdit1)
        Me.GroupControl3.Controls.Add(Me.LookUpEdit2)
        Me.GroupControl3.Controls.Add(Me.TextEdit14)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.TextEdit15)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.TextEdit16)
        Me.GroupControl3.Controls.Add(Me.TextEdit1_6_3)
        Me.GroupControl3.Controls.Add(Me.TextEdit17)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.TextEdit18)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.Panel1_7)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Location = New System.Drawing.Point(2, 126)
        Me.GroupControl3.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupControl3.Size = New System.Drawing.Size(637, 246)
        Me.GroupControl3.TabIndex = 261
        Me.GroupControl3.Text = CallerVerifier.GetString2(-1143564180)
        '
        'SearchLabel
        '
        Me.SearchLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SearchLabel.Location = New System.Drawing.Point(115, 224)
        Me.SearchLabel.Name = CallerVerifier.GetString2(-1143564173)
        Me.SearchLabel.Size = New System.Drawing.Size(94, 13)
        Me.SearchLabel.TabIndex = 517
        Me.SearchLabel.Text = CallerVerifier.GetString2(-1143171362)
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(328, 226)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144237137)
        Me.CodeLabel.Size = New System.Drawing.Size(78, 13)
        Me.CodeLabel.TabIndex = 318
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1143564217)
        '
        'SearchBox
        '
        Me.SearchBox.EditValue = CallerVerifier.GetString2(-1144136686)
        Me.SearchBox.Location = New System.Drawing.Point(411, 221)
        Me.SearchBox.Name = CallerVerifier.GetString2(-1143564250)
        Me.SearchBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchBox.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        Me.SearchBox.Properties.Appearance.Options.UseForeColor = True
        Me.SearchBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SearchBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SearchBox.Size = New System.Drawing.Size(28, 22)
        Me.SearchBox.TabIndex = 319
        '
        'NumericUpDown31
        '
        Me.NumericUpDown31.Location = New System.Drawing.Point(485, 198)
        Me.NumericUpDown31.Name = CallerVerifier.GetString2(-1143564236)
        Me.NumericUpDown31.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NumericUpDown31.Size = New System.Drawing.Size(133, 20)
        Me.NumericUpDown31.TabIndex = 317
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(445, 170)
        Me.TextEdit5.Name = CallerVerifier.GetString2(-1143564284)
        Me.TextEdit5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit5.Size = New System.Drawing.Size(173, 20)
        Me.TextEdit5.TabIndex = 316
        '
        'TextEdit28
        '
        Me.TextEdit28.Location = New System.Drawing.Point(445, 144)
        Me.TextEdit28.Name = CallerVerifier.GetString2(-1143564265)
        Me.TextEdit28.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit28.Size = New System.Drawing.Size(173, 20)
        Me.TextEdit28.TabIndex = 315
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.Location = New System.Drawing.Point(445, 114)
        Me.NumericUpDown29.Name = CallerVerifier.GetString2(-1143563808)
        Me.NumericUpDown29.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NumericUpDown29.Size = New System.Drawing.Size(173, 20)
        Me.NumericUpDown29.TabIndex = 314
        '
        'NameBox
        '
        Me.NameBox.Location = New System.Drawing.Point(445, 86)
        Me.NameBox.Name = CallerVerifier.GetString2(-1143563785)
        Me.NameBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameBox.Size = New System.Drawing.Size(173, 20)
        Me.NameBox.TabIndex = 313
        '
        'AddressBox
        '
        Me.AddressBox.Location = New System.Drawing.Point(445, 60)
        Me.AddressBox.Name = CallerVerifier.GetString2(-1143563814)
        Me.AddressBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AddressBox.Size = New System.Drawing.Size(173, 20)
        Me.AddressBox.TabIndex = 312
        '
        'PhoneBox
        '
        Me.PhoneBox.Location = New System.Drawing.Point(445, 32)
        Me.PhoneBox.Name = CallerVerifier.GetString2(-1143563864)
        Me.PhoneBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PhoneBox.Size = New System.Drawing.Size(173, 20)
        Me.PhoneBox.TabIndex = 311
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(115, 198)
        Me.EmailBox.Name = CallerVerifier.GetString2(-1143563843)
        Me.EmailBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EmailBox.Size = New System.Drawing.Size(191, 20)
        Me.EmailBox.TabIndex = 310
        '
        'TextEdit8
        '
        Me.TextEdit8.Location = New System.Drawing.Point(115, 114)
        Me.TextEdit8.Name = CallerVerifier.GetString2(-1143563896)
        Me.TextEdit8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit8.Size = New System.Drawing.Size(191, 20)
        Me.TextEdit8.TabIndex = 303
        '
        'TextEdit9
        '
        Me.TextEdit9.Location = New System.Drawing.Point(115, 86)
        Me.TextEdit9.Name = CallerVerifier.GetString2(-1143563877)
        Me.TextEdit9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit9.Size = New System.Drawing.Size(191, 20)
        Me.TextEdit9.TabIndex = 302
        '
        'Label45_3
        '
        Me.Label45_3.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label45_3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label45_3.Location = New System.Drawing.Point(276, 33)
        Me.Label45_3.Name = CallerVerifier.GetString2(-1144232071)
        Me.Label45_3.Size = New System.Drawing.Size(30, 13)
        Me.Label45_3.TabIndex = 299
        Me.Label45_3.Text = CallerVerifier.GetString2(-1143171430)
        '
        'TextEdit7_3
        '
        Me.TextEdit7_3.EditValue = CallerVerifier.GetString2(-1144110061)
        Me.TextEdit7_3.Location = New System.Drawing.Point(242, 30)
        Me.TextEdit7_3.Name = CallerVerifier.GetString2(-1143171479)
        Me.TextEdit7_3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit7_3.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit7_3.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextEdit7_3.Properties.Appearance.Options.UseFont = True
        Me.TextEdit7_3.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit7_3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7_3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit7_3.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit7_3.TabIndex = 298
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(113, 30)
        Me.CheckEdit1.Name = CallerVerifier.GetString2(-1143171483)
        Me.CheckEdit1.Properties.Caption = CallerVerifier.GetString2(-1144901883)
        Me.CheckEdit1.Size = New System.Drawing.Size(124, 19)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CheckEdit1.SuperTip = SuperToolTip7
        Me.CheckEdit1.TabIndex = 292
        '
        'DateTimePicker5_3
        '
        Me.DateTimePicker5_3.Location = New System.Drawing.Point(115, 58)
        Me.DateTimePicker5_3.Name = CallerVerifier.GetString2(-1143563928)
        Me.DateTimePicker5_3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateTimePicker5_3.Size = New System.Drawing.Size(191, 20)
        Me.DateTimePicker5_3.TabIndex = 282
        '
        'TextEdit7
        '
        Me.TextEdit7.EditValue = CallerVerifier.GetString2(-1144186161)
        Me.TextEdit7.Location = New System.Drawing.Point(411, 112)
        Me.TextEdit7.Name = CallerVerifier.GetString2(-1143563919)
        Me.TextEdit7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit7.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit7.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit7.Properties.Appearance.Options.UseFont = True
        Me.TextEdit7.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit7.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit7.TabIndex = 297
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(328, 115)
        Me.LabelControl1.Name = CallerVerifier.GetString2(-1144234108)
        Me.LabelControl1.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl1.TabIndex = 296
        Me.LabelControl1.Text = CallerVerifier.GetString2(-1144333101)
        '
        'DateTimePicker1_3
        '
        Me.DateTimePicker1_3.EditValue = CallerVerifier.GetString2(-1144033945)
        Me.DateTimePicker1_3.Location = New System.Drawing.Point(411, 198)
        Me.DateTimePicker1_3.Name = CallerVerifier.GetString2(-1143563968)
        Me.DateTimePicker1_3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateTimePicker1_3.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateTimePicker1_3.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DateTimePicker1_3.Properties.Appearance.Options.UseFont = True
        Me.DateTimePicker1_3.Properties.Appearance.Options.UseForeColor = True
        Me.DateTimePicker1_3.Properties.Appearance.Options.UseTextOptions = True
        Me.DateTimePicker1_3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DateTimePicker1_3.Size = New System.Drawing.Size(71, 22)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1143563952)
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.DateTimePicker1_3.SuperTip = SuperToolTip8
        Me.DateTimePicker1_3.TabIndex = 295
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(328, 201)
        Me.LabelControl2.Name = CallerVerifier.GetString2(-1144250186)
        Me.LabelControl2.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl2.TabIndex = 294
        Me.LabelControl2.Text = CallerVerifier.GetString2(-1144211503)
        '
        'TextEdit10
        '
        Me.TextEdit10.EditValue = CallerVerifier.GetString2(-1144033944)
        Me.TextEdit10.Location = New System.Drawing.Point(411, 84)
        Me.TextEdit10.Name = CallerVerifier.GetString2(-1143563625)
        Me.TextEdit10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit10.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit10.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit10.Properties.Appearance.Options.UseFont = True
        Me.TextEdit10.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit10.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit10.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit10.TabIndex = 293
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(328, 87)
        Me.LabelControl3.Name = CallerVerifier.GetString2(-1144249862)
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 292
        Me.LabelControl3.Text = CallerVerifier.GetString2(-1144184595)
        '
        'TextEdit11
        '
        Me.TextEdit11.EditValue = CallerVerifier.GetString2(-1144245441)
        Me.TextEdit11.Location = New System.Drawing.Point(411, 58)
        Me.TextEdit11.Name = CallerVerifier.GetString2(-1143563654)
        Me.TextEdit11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit11.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit11.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit11.Properties.Appearance.Options.UseFont = True
        Me.TextEdit11.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit11.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit11.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit11.TabIndex = 291
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(328, 61)
        Me.LabelControl4.Name = CallerVerifier.GetString2(-1144226709)
        Me.LabelControl4.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl4.TabIndex = 290
        Me.LabelControl4.Text = CallerVerifier.GetString2(-1144333201)
        '
        'TextEdit12
        '
        Me.TextEdit12.EditValue = CallerVerifier.GetString2(-1144033397)
        Me.TextEdit12.Location = New System.Drawing.Point(411, 30)
        Me.TextEdit12.Name = CallerVerifier.GetString2(-1143563704)
        Me.TextEdit12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit12.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit12.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit12.Properties.Appearance.Options.UseFont = True
        Me.TextEdit12.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit12.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit12.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit12.TabIndex = 289
        '
        'Label27
        '
        Me.Label27.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label27.Location = New System.Drawing.Point(328, 33)
        Me.Label27.Name = CallerVerifier.GetString2(-1144229393)
        Me.Label27.Size = New System.Drawing.Size(54, 13)
        Me.Label27.TabIndex = 288
        Me.Label27.Text = CallerVerifier.GetString2(-1144333279)
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.EditValue = CallerVerifier.GetString2(-1143074931)
        Me.NumericUpDown20.Location = New System.Drawing.Point(411, 170)
        Me.NumericUpDown20.Name = CallerVerifier.GetString2(-1143563683)
        Me.NumericUpDown20.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NumericUpDown20.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NumericUpDown20.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NumericUpDown20.Properties.Appearance.Options.UseFont = True
        Me.NumericUpDown20.Properties.Appearance.Options.UseForeColor = True
        Me.NumericUpDown20.Properties.Appearance.Options.UseTextOptions = True
        Me.NumericUpDown20.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NumericUpDown20.Size = New System.Drawing.Size(28, 22)
        Me.NumericUpDown20.TabIndex = 287
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(328, 173)
        Me.LabelControl5.Name = CallerVerifier.GetString2(-1144226502)
        Me.LabelControl5.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl5.TabIndex = 286
        Me.LabelControl5.Text = CallerVerifier.GetString2(-1144328739)
        '
        'TextEdit2_4
        '
        Me.TextEdit2_4.EditValue = CallerVerifier.GetString2(-1144110061)
        Me.TextEdit2_4.Location = New System.Drawing.Point(76, 142)
        Me.TextEdit2_4.Name = CallerVerifier.GetString2(-1143563736)
        Me.TextEdit2_4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit2_4.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit2_4.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit2_4.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2_4.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit2_4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit2_4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit2_4.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit2_4.TabIndex = 285
        '
        'TextEdit13
        '
        Me.TextEdit13.EditValue = CallerVerifier.GetString2(-1144033957)
        Me.TextEdit13.Location = New System.Drawing.Point(76, 170)
        Me.TextEdit13.Name = CallerVerifier.GetString2(-1143563717)
        Me.TextEdit13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit13.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit13.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit13.Properties.Appearance.Options.UseFont = True
        Me.TextEdit13.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit13.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit13.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit13.TabIndex = 284
        '
        'Label19
        '
        Me.Label19.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label19.Location = New System.Drawing.Point(6, 173)
        Me.Label19.Name = CallerVerifier.GetString2(-1144232473)
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 282
        Me.Label19.Text = CallerVerifier.GetString2(-1144118279)
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(6, 145)
        Me.LabelControl6.Name = CallerVerifier.GetString2(-1144226722)
        Me.LabelControl6.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl6.TabIndex = 283
        Me.LabelControl6.Text = CallerVerifier.GetString2(-1144328330)
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(115, 142)
        Me.LookUpEdit1.Name = CallerVerifier.GetString2(-1144339634)
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.DropDownRows = 9
        Me.LookUpEdit1.Properties.NullText = String.Empty
        Me.LookUpEdit1.Size = New System.Drawing.Size(190, 20)
        Me.LookUpEdit1.TabIndex = 280
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.Location = New System.Drawing.Point(115, 170)
        Me.LookUpEdit2.Name = CallerVerifier.GetString2(-1144339952)
        Me.LookUpEdit2.Properties.BestFitRowCount = 100
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.DropDownRows = 9
        Me.LookUpEdit2.Properties.NullText = String.Empty
        Me.LookUpEdit2.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit2.Size = New System.Drawing.Size(190, 20)
        Me.LookUpEdit2.TabIndex = 281
        '
        'TextEdit14
        '
        Me.TextEdit14.EditValue = CallerVerifier.GetString2(-1144033904)
        Me.TextEdit14.Location = New System.Drawing.Point(76, 198)
        Me.TextEdit14.Name = CallerVerifier.GetString2(-1143563767)
        Me.TextEdit14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit14.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit14.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit14.Properties.Appearance.Options.UseFont = True
        Me.TextEdit14.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit14.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit14.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit14.TabIndex = 279
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(6, 201)
        Me.LabelControl7.Name = CallerVerifier.GetString2(-1144056505)
        Me.LabelControl7.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl7.TabIndex = 278
        Me.LabelControl7.Text = CallerVerifier.GetString2(-1144328669)
        '
        'TextEdit15
        '
        Me.TextEdit15.EditValue = CallerVerifier.GetString2(-1144186170)
        Me.TextEdit15.Location = New System.Drawing.Point(411, 142)
        Me.TextEdit15.Name = CallerVerifier.GetString2(-1143563772)
        Me.TextEdit15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit15.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit15.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit15.Properties.Appearance.Options.UseFont = True
        Me.TextEdit15.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit15.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit15.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit15.TabIndex = 277
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(328, 145)
        Me.LabelControl8.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 276
        Me.LabelControl8.Text = CallerVerifier.GetString2(-1144181396)
        '
        'TextEdit16
        '
        Me.TextEdit16.EditValue = CallerVerifier.GetString2(-1144033896)
        Me.TextEdit16.Location = New System.Drawing.Point(76, 114)
        Me.TextEdit16.Name = CallerVerifier.GetString2(-1143563755)
        Me.TextEdit16.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit16.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit16.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit16.Properties.Appearance.Options.UseFont = True
        Me.TextEdit16.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit16.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit16.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit16.TabIndex = 271
        '
        'TextEdit1_6_3
        '
        Me.TextEdit1_6_3.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit1_6_3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TextEdit1_6_3.Location = New System.Drawing.Point(6, 117)
        Me.TextEdit1_6_3.Name = CallerVerifier.GetString2(-1144058742)
        Me.TextEdit1_6_3.Size = New System.Drawing.Size(23, 13)
        Me.TextEdit1_6_3.TabIndex = 270
        Me.TextEdit1_6_3.Text = CallerVerifier.GetString2(-1144106143)
        '
        'TextEdit17
        '
        Me.TextEdit17.EditValue = CallerVerifier.GetString2(-1144116718)
        Me.TextEdit17.Location = New System.Drawing.Point(76, 86)
        Me.TextEdit17.Name = CallerVerifier.GetString2(-1143563296)
        Me.TextEdit17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit17.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit17.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit17.Properties.Appearance.Options.UseFont = True
        Me.TextEdit17.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit17.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit17.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit17.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit17.TabIndex = 269
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(6, 89)
        Me.LabelControl9.Name = CallerVerifier.GetString2(-1144058806)
        Me.LabelControl9.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl9.TabIndex = 268
        Me.LabelControl9.Text = CallerVerifier.GetString2(-1144672855)
        '
        'TextEdit18
        '
        Me.TextEdit18.EditValue = CallerVerifier.GetString2(-1144118448)
        Me.TextEdit18.Location = New System.Drawing.Point(76, 58)
        Me.TextEdit18.Name = CallerVerifier.GetString2(-1143563275)
        Me.TextEdit18.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit18.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit18.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit18.Properties.Appearance.Options.UseFont = True
        Me.TextEdit18.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit18.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit18.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit18.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit18.TabIndex = 267
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(6, 61)
        Me.LabelControl10.Name = CallerVerifier.GetString2(-1144102857)
        Me.LabelControl10.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl10.TabIndex = 266
        Me.LabelControl10.Text = CallerVerifier.GetString2(-1144105735)
        '
        'Panel1_7
        '
        Me.Panel1_7.EditValue = CallerVerifier.GetString2(-1144101506)
        Me.Panel1_7.Location = New System.Drawing.Point(76, 30)
        Me.Panel1_7.Name = CallerVerifier.GetString2(-1143563298)
        Me.Panel1_7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Panel1_7.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Panel1_7.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.Panel1_7.Properties.Appearance.Options.UseFont = True
        Me.Panel1_7.Properties.Appearance.Options.UseForeColor = True
        Me.Panel1_7.Properties.Appearance.Options.UseTextOptions = True
        Me.Panel1_7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Panel1_7.Size = New System.Drawing.Size(28, 22)
        Me.Panel1_7.TabIndex = 265
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(6, 33)
        Me.LabelControl11.Name = CallerVerifier.GetString2(-1144240390)
        Me.LabelControl11.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl11.TabIndex = 65
        Me.LabelControl11.Text = CallerVerifier.GetString2(-1144246835)
        '
        'LookUpEdit3
        '
        Me.LookUpEdit3.Location = New System.Drawing.Point(115, 100)
        Me.LookUpEdit3.Name = CallerVerifier.GetString2(-1144293758)
        Me.LookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit3.Properties.NullText = String.Empty
        Me.LookUpEdit3.Size = New System.Drawing.Size(124, 20)
        Me.LookUpEdit3.TabIndex = 272
        Me.LookUpEdit3.ToolTip = CallerVerifier.GetString2(-1142982815)
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(9, 103)
        Me.LabelControl12.Name = CallerVerifier.GetString2(-1144238095)
        Me.LabelControl12.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl12.TabIndex = 275
        Me.LabelControl12.Text = CallerVerifier.GetString2(-1144909747)
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(267, 103)
        Me.LabelControl13.Name = CallerVerifier.GetString2(-1144232913)
        Me.LabelControl13.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl13.TabIndex = 274
        Me.LabelControl13.Text = CallerVerifier.GetString2(-1144232910)
        '
        'DateTimePicker1_4
        '
        Me.DateTimePicker1_4.EditValue = Nothing
        Me.DateTimePicker1_4.Location = New System.Drawing.Point(373, 100)
        Me.DateTimePicker1_4.Name = CallerVerifier.GetString2(-1144232891)
        Me.DateTimePicker1_4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateTimePicker1_4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateTimePicker1_4.Properties.ShowWeekNumbers = True
        Me.DateTimePicker1_4.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateTimePicker1_4.Size = New System.Drawing.Size(85, 20)
        Me.DateTimePicker1_4.TabIndex = 273
        Me.DateTimePicker1_4.TabStop = False
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Image = ImageResources.GetBitmap42()
        Me.SimpleButton11.Location = New System.Drawing.Point(115, 409)
        Me.SimpleButton11.Name = CallerVerifier.GetString2(-1144102569)
        Me.SimpleButton11.Size = New System.Drawing.Size(96, 28)
        Me.SimpleButton11.TabIndex = 262
        Me.SimpleButton11.Text = CallerVerifier.GetString2(-1144465910)
        '
        'TextEdit4_5
        '
        Me.TextEdit4_5.Image = ImageResources.GetBitmap092()
        Me.TextEdit4_5.Location = New System.Drawing.Point(10, 409)
        Me.TextEdit4_5.Name = CallerVerifier.GetString2(-1144060421)
        Me.TextEdit4_5.Size = New System.Drawing.Size(99, 28)
        Me.TextEdit4_5.TabIndex = 286
        Me.TextEdit4_5.Text = CallerVerifier.GetString2(-1144152407)
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.NotesBox)
        Me.GroupControl4.Controls.Add(Me.TitleBox)
        Me.GroupControl4.Controls.Add(Me.CommentBox)
        Me.GroupControl4.Controls.Add(Me.Panel10)
        Me.GroupControl4.Controls.Add(Me.Panel9)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown23_3)
        Me.GroupControl4.Controls.Add(Me.TextEdit19)
        Me.GroupControl4.Controls.Add(Me.TextEdit20)
        Me.GroupControl4.Controls.Add(Me.LabelControl14)
        Me.GroupControl4.Controls.Add(Me.LabelControl15)
        Me.GroupControl4.Controls.Add(Me.ComboBox5_35)
        Me.GroupControl4.Controls.Add(Me.Panel29)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown1)
        Me.GroupControl4.Controls.Add(Me.Label21)
        Me.GroupControl4.Controls.Add(Me.TextEdit1_7)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown9)
        Me.GroupControl4.Controls.Add(Me.TextEdit6)
        Me.GroupControl4.Controls.Add(Me.Panel33)
        Me.GroupControl4.Controls.Add(Me.TextEdit1)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown33)
        Me.GroupControl4.Location = New System.Drawing.Point(667, 126)
        Me.GroupControl4.Name = CallerVerifier.GetString2(-1142981692)
        Me.GroupControl4.Size = New System.Drawing.Size(201, 231)
        Me.GroupControl4.TabIndex = 287
        Me.GroupControl4.Text = CallerVerifier.GetString2(-1143563347)
        '
        'NotesBox
        '
        Me.NotesBox.Location = New System.Drawing.Point(121, 196)
        Me.NotesBox.Name = CallerVerifier.GetString2(-1143563362)
        Me.NotesBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NotesBox.Size = New System.Drawing.Size(69, 20)
        Me.NotesBox.TabIndex = 306
        '
        'TitleBox
        '
        Me.TitleBox.Location = New System.Drawing.Point(121, 170)
        Me.TitleBox.Name = CallerVerifier.GetString2(-1143563422)
        Me.TitleBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleBox.Size = New System.Drawing.Size(69, 20)
        Me.TitleBox.TabIndex = 305
        '
        'CommentBox
        '
        Me.CommentBox.Location = New System.Drawing.Point(121, 142)
        Me.CommentBox.Name = CallerVerifier.GetString2(-1143563406)
        Me.CommentBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommentBox.Size = New System.Drawing.Size(69, 20)
        Me.CommentBox.TabIndex = 304
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(121, 112)
        Me.Panel10.Name = CallerVerifier.GetString2(-1143563455)
        Me.Panel10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Panel10.Size = New System.Drawing.Size(69, 20)
        Me.Panel10.TabIndex = 302
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(121, 84)
        Me.Panel9.Name = CallerVerifier.GetString2(-1143563437)
        Me.Panel9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Panel9.Size = New System.Drawing.Size(69, 20)
        Me.Panel9.TabIndex = 301
        '
        'NumericUpDown23_3
        '
        Me.NumericUpDown23_3.Location = New System.Drawing.Point(121, 58)
        Me.NumericUpDown23_3.Name = CallerVerifier.GetString2(-1143563486)
        Me.NumericUpDown23_3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NumericUpDown23_3.Size = New System.Drawing.Size(69, 20)
        Me.NumericUpDown23_3.TabIndex = 298
        '
        'TextEdit19
        '
        Me.TextEdit19.EditValue = CallerVerifier.GetString2(-1143075320)
        Me.TextEdit19.Location = New System.Drawing.Point(87, 84)
        Me.TextEdit19.Name = CallerVerifier.GetString2(-1143563471)
        Me.TextEdit19.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit19.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit19.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit19.Properties.Appearance.Options.UseFont = True
        Me.TextEdit19.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit19.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit19.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit19.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit19.TabIndex = 289
        '
        'TextEdit20
        '
        Me.TextEdit20.EditValue = CallerVerifier.GetString2(-1143074940)
        Me.TextEdit20.Location = New System.Drawing.Point(87, 112)
        Me.TextEdit20.Name = CallerVerifier.GetString2(-1143563520)
        Me.TextEdit20.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit20.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit20.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit20.Properties.Appearance.Options.UseFont = True
        Me.TextEdit20.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit20.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit20.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit20.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit20.TabIndex = 288
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(13, 115)
        Me.LabelControl14.Name = CallerVerifier.GetString2(-1144250334)
        Me.LabelControl14.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl14.TabIndex = 286
        Me.LabelControl14.Text = CallerVerifier.GetString2(-1144118350)
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(13, 87)
        Me.LabelControl15.Name = CallerVerifier.GetString2(-1144240917)
        Me.LabelControl15.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl15.TabIndex = 287
        Me.LabelControl15.Text = CallerVerifier.GetString2(-1144234784)
        '
        'ComboBox5_35
        '
        Me.ComboBox5_35.EditValue = CallerVerifier.GetString2(-1143064343)
        Me.ComboBox5_35.Location = New System.Drawing.Point(87, 168)
        Me.ComboBox5_35.Name = CallerVerifier.GetString2(-1143563502)
        Me.ComboBox5_35.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBox5_35.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ComboBox5_35.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox5_35.Properties.Appearance.Options.UseFont = True
        Me.ComboBox5_35.Properties.Appearance.Options.UseForeColor = True
        Me.ComboBox5_35.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBox5_35.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBox5_35.Size = New System.Drawing.Size(28, 22)
        Me.ComboBox5_35.TabIndex = 275
        '
        'Panel29
        '
        Me.Panel29.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Panel29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Panel29.Location = New System.Drawing.Point(13, 171)
        Me.Panel29.Name = CallerVerifier.GetString2(-1144232486)
        Me.Panel29.Size = New System.Drawing.Size(51, 13)
        Me.Panel29.TabIndex = 274
        Me.Panel29.Text = CallerVerifier.GetString2(-1144328533)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.EditValue = CallerVerifier.GetString2(-1143064413)
        Me.NumericUpDown1.Location = New System.Drawing.Point(87, 196)
        Me.NumericUpDown1.Name = CallerVerifier.GetString2(-1143563038)
        Me.NumericUpDown1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NumericUpDown1.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NumericUpDown1.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NumericUpDown1.Properties.Appearance.Options.UseFont = True
        Me.NumericUpDown1.Properties.Appearance.Options.UseForeColor = True
        Me.NumericUpDown1.Properties.Appearance.Options.UseTextOptions = True
        Me.NumericUpDown1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NumericUpDown1.Size = New System.Drawing.Size(28, 22)
        Me.NumericUpDown1.TabIndex = 273
        '
        'Label21
        '
        Me.Label21.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label21.Location = New System.Drawing.Point(13, 199)
        Me.Label21.Name = CallerVerifier.GetString2(-1144233310)
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 272
        Me.Label21.Text = CallerVerifier.GetString2(-1144672855)
        '
        'TextEdit1_7
        '
        Me.TextEdit1_7.EditValue = CallerVerifier.GetString2(-1143064775)
        Me.TextEdit1_7.Location = New System.Drawing.Point(87, 140)
        Me.TextEdit1_7.Name = CallerVerifier.GetString2(-1143563018)
        Me.TextEdit1_7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit1_7.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit1_7.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit1_7.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1_7.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit1_7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1_7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit1_7.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit1_7.TabIndex = 271
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NumericUpDown9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NumericUpDown9.Location = New System.Drawing.Point(13, 143)
        Me.NumericUpDown9.Name = CallerVerifier.GetString2(-1144236224)
        Me.NumericUpDown9.Size = New System.Drawing.Size(64, 13)
        Me.NumericUpDown9.TabIndex = 270
        Me.NumericUpDown9.Text = CallerVerifier.GetString2(-1144168463)
        '
        'TextEdit6
        '
        Me.TextEdit6.EditValue = CallerVerifier.GetString2(-1143075279)
        Me.TextEdit6.Location = New System.Drawing.Point(87, 58)
        Me.TextEdit6.Name = CallerVerifier.GetString2(-1143563067)
        Me.TextEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit6.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit6.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit6.Properties.Appearance.Options.UseFont = True
        Me.TextEdit6.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit6.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit6.Size = New System.Drawing.Size(28, 22)
        Me.TextEdit6.TabIndex = 269
        '
        'Panel33
        '
        Me.Panel33.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.Panel33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Panel33.Location = New System.Drawing.Point(13, 61)
        Me.Panel33.Name = CallerVerifier.GetString2(-1144102543)
        Me.Panel33.Size = New System.Drawing.Size(59, 13)
        Me.Panel33.TabIndex = 268
        Me.Panel33.Text = CallerVerifier.GetString2(-1144118336)
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = CallerVerifier.GetString2(-1142981220)
        Me.TextEdit1.Location = New System.Drawing.Point(87, 30)
        Me.TextEdit1.Name = CallerVerifier.GetString2(-1144123753)
        Me.TextEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit1.Size = New System.Drawing.Size(103, 20)
        Me.TextEdit1.TabIndex = 67
        '
        'NumericUpDown33
        '
        Me.NumericUpDown33.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.NumericUpDown33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NumericUpDown33.Location = New System.Drawing.Point(13, 33)
        Me.NumericUpDown33.Name = CallerVerifier.GetString2(-1144226547)
        Me.NumericUpDown33.Size = New System.Drawing.Size(61, 13)
        Me.NumericUpDown33.TabIndex = 66
        Me.NumericUpDown33.Text = CallerVerifier.GetString2(-1144246832)
        '
        'CheckBox21
        '
        Me.CheckBox21.EditValue = True
        Me.CheckBox21.Location = New System.Drawing.Point(645, 124)
        Me.CheckBox21.Name = CallerVerifier.GetString2(-1143563052)
        Me.CheckBox21.Properties.Caption = String.Empty
        Me.CheckBox21.Size = New System.Drawing.Size(16, 19)
        Me.CheckBox21.TabIndex = 288
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = ImageResources.GetBitmap0542()
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 378)
        Me.SimpleButton1.Name = CallerVerifier.GetString2(-1144060657)
        Me.SimpleButton1.Size = New System.Drawing.Size(99, 28)
        Me.SimpleButton1.TabIndex = 289
        Me.SimpleButton1.Text = CallerVerifier.GetString2(-1143563079)
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = ImageResources.GetBitmap732()
        Me.SimpleButton2.Location = New System.Drawing.Point(115, 378)
        Me.SimpleButton2.Name = CallerVerifier.GetString2(-1144061177)
        Me.SimpleButton2.Size = New System.Drawing.Size(96, 28)
        Me.SimpleButton2.TabIndex = 290
        Me.SimpleButton2.Text = CallerVerifier.GetString2(-1143563130)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(330, 412)
        Me.ProgressBar1.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar1.Properties.ShowTitle = True
        Me.ProgressBar1.Properties.Step = 1
        Me.ProgressBar1.Size = New System.Drawing.Size(290, 25)
        Me.ProgressBar1.TabIndex = 292
        '
        'Label1_52
        '
        Me.Label1_52.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label1_52.Location = New System.Drawing.Point(331, 393)
        Me.Label1_52.Name = CallerVerifier.GetString2(-1144152354)
        Me.Label1_52.Size = New System.Drawing.Size(64, 13)
        Me.Label1_52.TabIndex = 516
        Me.Label1_52.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = ImageResources.GetBitmap49()
        Me.SimpleButton3.Location = New System.Drawing.Point(667, 0)
        Me.SimpleButton3.Name = CallerVerifier.GetString2(-1144003853)
        Me.SimpleButton3.Size = New System.Drawing.Size(165, 26)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144180732))
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.SimpleButton3.SuperTip = SuperToolTip9
        Me.SimpleButton3.TabIndex = 518
        Me.SimpleButton3.Text = CallerVerifier.GetString2(-1144218070)
        '
        'TextEdit1_9
        '
        Me.TextEdit1_9.EditValue = True
        Me.TextEdit1_9.Location = New System.Drawing.Point(464, 101)
        Me.TextEdit1_9.Name = CallerVerifier.GetString2(-1143563161)
        Me.TextEdit1_9.Properties.Caption = CallerVerifier.GetString2(-1143563145)
        Me.TextEdit1_9.Size = New System.Drawing.Size(124, 19)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.TextEdit1_9.SuperTip = SuperToolTip10
        Me.TextEdit1_9.TabIndex = 529
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.BitmapResource083()
        Me.SaveButton.Location = New System.Drawing.Point(667, 58)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144059179)
        Me.SaveButton.Size = New System.Drawing.Size(166, 26)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = CallerVerifier.GetString2(-1143562519)
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.SaveButton.SuperTip = SuperToolTip11
        Me.SaveButton.TabIndex = 532
        Me.SaveButton.Text = CallerVerifier.GetString2(-1143562728)
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.LoadBitmap094()
        Me.CancelButton.Location = New System.Drawing.Point(667, 29)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.CancelButton.Size = New System.Drawing.Size(166, 26)
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = CallerVerifier.GetString2(-1143563224)
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.CancelButton.SuperTip = SuperToolTip12
        Me.CancelButton.TabIndex = 531
        Me.CancelButton.Text = CallerVerifier.GetString2(-1143562950)
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.GetBitmap1155()
        Me.DeleteButton.Location = New System.Drawing.Point(666, 87)
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.DeleteButton.Size = New System.Drawing.Size(166, 28)
        Me.DeleteButton.TabIndex = 537
        Me.DeleteButton.Text = CallerVerifier.GetString2(-1143562251)
        Me.DeleteButton.ToolTipTitle = CallerVerifier.GetString2(-1143546245)
        '
        'ClearButton
        '
        Me.ClearButton.Image = ImageResources.BitmapResource083()
        Me.ClearButton.Location = New System.Drawing.Point(667, 409)
        Me.ClearButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.ClearButton.Size = New System.Drawing.Size(166, 28)
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = CallerVerifier.GetString2(-1143562308)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.ClearButton.SuperTip = SuperToolTip13
        Me.ClearButton.TabIndex = 541
        Me.ClearButton.Text = CallerVerifier.GetString2(-1143512907)
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.LoadBitmap094()
        Me.CloseButton.Location = New System.Drawing.Point(667, 378)
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144242091)
        Me.CloseButton.Size = New System.Drawing.Size(166, 28)
        ToolTipTitleItem14.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = resources.GetString(CallerVerifier.GetString2(-1144336464))
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.CloseButton.SuperTip = SuperToolTip14
        Me.CloseButton.TabIndex = 540
        Me.CloseButton.Text = CallerVerifier.GetString2(-1143512984)
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(8, 443)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.DetailsTab
        Me.MainTabs.Size = New System.Drawing.Size(860, 250)
        Me.MainTabs.TabIndex = 542
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.HistoryTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.ItemsGrid)
        Me.DetailsTab.Name = CallerVerifier.GetString2(-1143324362)
        Me.DetailsTab.Size = New System.Drawing.Size(854, 222)
        Me.DetailsTab.Text = CallerVerifier.GetString2(-1143324392)
        '
        'ItemsGrid
        '
        Me.ItemsGrid.ContextMenuStrip = Me.GridMenu
        Me.ItemsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemsGrid.Location = New System.Drawing.Point(0, 0)
        Me.ItemsGrid.MainView = Me.ItemsView
        Me.ItemsGrid.Name = CallerVerifier.GetString2(-1144914381)
        Me.ItemsGrid.Size = New System.Drawing.Size(854, 222)
        Me.ItemsGrid.TabIndex = 540
        Me.ItemsGrid.UseEmbeddedNavigator = True
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewMenuItem, Me.ToolStripMenuItem1, Me.ExportSeparator, Me.PrintMenuItem, Me.RefreshMenuItem, Me.PrintSeparator, Me.CopyMenuItem, Me.PasteMenuItem})
        Me.GridMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridMenu.Size = New System.Drawing.Size(273, 148)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Image = ImageResources.BitmapResource024()
        Me.ViewMenuItem.Name = CallerVerifier.GetString2(-1143513011)
        Me.ViewMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ViewMenuItem.Text = CallerVerifier.GetString2(-1143569553)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem1.Name = CallerVerifier.GetString2(-1144057294)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(272, 22)
        Me.ToolStripMenuItem1.Text = CallerVerifier.GetString2(-1144914105)
        '
        'ExportSeparator
        '
        Me.ExportSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.ExportSeparator.Size = New System.Drawing.Size(269, 6)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.GetBitmap085()
        Me.PrintMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.PrintMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.PrintMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap091()
        Me.RefreshMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.RefreshMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.RefreshMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'PrintSeparator
        '
        Me.PrintSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.PrintSeparator.Size = New System.Drawing.Size(269, 6)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.LoadBitmap094()
        Me.CopyMenuItem.Name = CallerVerifier.GetString2(-1143513060)
        Me.CopyMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.CopyMenuItem.Text = CallerVerifier.GetString2(-1143512657)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.BitmapResource083()
        Me.PasteMenuItem.Name = CallerVerifier.GetString2(-1143512734)
        Me.PasteMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.PasteMenuItem.Text = CallerVerifier.GetString2(-1143512831)
        '
        'ItemsView
        '
        Me.ItemsView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ItemsView.Appearance.GroupRow.Options.UseFont = True
        Me.ItemsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ItemsView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ItemsView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsView.Appearance.Row.Options.UseFont = True
        Me.ItemsView.ColumnPanelRowHeight = 35
        Me.ItemsView.GridControl = Me.ItemsGrid
        Me.ItemsView.IndicatorWidth = 56
        Me.ItemsView.Name = CallerVerifier.GetString2(-1144788724)
        Me.ItemsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ItemsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ItemsView.OptionsSelection.MultiSelect = True
        Me.ItemsView.OptionsView.ColumnAutoWidth = False
        Me.ItemsView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemsView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemsView.OptionsView.RowAutoHeight = True
        Me.ItemsView.OptionsView.ShowAutoFilterRow = True
        Me.ItemsView.OptionsView.ShowGroupPanel = False
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.HistoryGrid)
        Me.HistoryTab.Name = CallerVerifier.GetString2(-1143323913)
        Me.HistoryTab.Size = New System.Drawing.Size(854, 222)
        Me.HistoryTab.Text = CallerVerifier.GetString2(-1144504622)
        '
        'HistoryGrid
        '
        Me.HistoryGrid.ContextMenuStrip = Me.RowMenu
        Me.HistoryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.HistoryGrid.Location = New System.Drawing.Point(0, 0)
        Me.HistoryGrid.MainView = Me.HistoryView
        Me.HistoryGrid.Name = CallerVerifier.GetString2(-1143201031)
        Me.HistoryGrid.Size = New System.Drawing.Size(854, 222)
        Me.HistoryGrid.TabIndex = 537
        Me.HistoryGrid.UseEmbeddedNavigator = True
        Me.HistoryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.HistoryView})
        '
        'RowMenu
        '
        Me.RowMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowMenuItem, Me.RowSeparator, Me.EditMenuItem})
        Me.RowMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.RowMenu.Size = New System.Drawing.Size(243, 54)
        '
        'DeleteRowMenuItem
        '
        Me.DeleteRowMenuItem.Image = ImageResources.GetBitmap0542()
        Me.DeleteRowMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.DeleteRowMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.DeleteRowMenuItem.Text = CallerVerifier.GetString2(-1143997802)
        '
        'RowSeparator
        '
        Me.RowSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.RowSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Image = ImageResources.GetBitmap084()
        Me.EditMenuItem.Name = CallerVerifier.GetString2(-1143997920)
        Me.EditMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.EditMenuItem.Text = CallerVerifier.GetString2(-1143997937)
        '
        'HistoryView
        '
        Me.HistoryView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.HistoryView.Appearance.GroupRow.Options.UseFont = True
        Me.HistoryView.Appearance.GroupRow.Options.UseForeColor = True
        Me.HistoryView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.HeaderPanel.Options.UseFont = True
        Me.HistoryView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.HistoryView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HistoryView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.HistoryView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.Row.Options.UseFont = True
        Me.HistoryView.ColumnPanelRowHeight = 23
        Me.HistoryView.GridControl = Me.HistoryGrid
        Me.HistoryView.IndicatorWidth = 43
        Me.HistoryView.Name = CallerVerifier.GetString2(-1143201036)
        Me.HistoryView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.HistoryView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.HistoryView.OptionsBehavior.Editable = False
        Me.HistoryView.OptionsBehavior.ReadOnly = True
        Me.HistoryView.OptionsNavigation.EnterMoveNextColumn = True
        Me.HistoryView.OptionsSelection.MultiSelect = True
        Me.HistoryView.OptionsView.EnableAppearanceEvenRow = True
        Me.HistoryView.OptionsView.EnableAppearanceOddRow = True
        Me.HistoryView.OptionsView.RowAutoHeight = True
        Me.HistoryView.OptionsView.ShowGroupPanel = False
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(222, 388)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1143171340)
        Me.TotalLabel.Size = New System.Drawing.Size(94, 13)
        Me.TotalLabel.TabIndex = 545
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1143171362)
        '
        'CurrencyKES
        '
        Me.CurrencyKES.Location = New System.Drawing.Point(235, 409)
        Me.CurrencyKES.Name = CallerVerifier.GetString2(-1143171445)
        Me.CurrencyKES.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CurrencyKES.Size = New System.Drawing.Size(72, 20)
        Me.CurrencyKES.TabIndex = 544
        '
        'DataEntryForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 695)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.CurrencyKES)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.TextEdit1_9)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.Label1_52)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.CheckBox21)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.TextEdit4_5)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LookUpEdit3)
        Me.Controls.Add(Me.DateTimePicker1_4)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143510375)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143510417)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TransparentColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimePicker5_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimePicker1_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1_7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimePicker1_4.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimePicker1_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.NotesBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox5_35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1_7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1_9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.ItemsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryTab.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowMenu.ResumeLayout(False)
        CType(Me.HistoryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrencyKES.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The controls the code uses that the designer does not create, in one scrolling panel.
        Me.descriptionBox = New DevExpress.XtraEditors.TextEdit()
        Me.descriptionColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.stageColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.codeColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.locationLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.detailNameColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.categoryBox = New DevExpress.XtraEditors.TextEdit()
        Me.categoryColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.barcodeBox = New DevExpress.XtraEditors.TextEdit()
        Me.barcodeColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.emailColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.brandBox = New DevExpress.XtraEditors.TextEdit()
        Me.brandColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.phoneColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.addressColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.nameColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.modelBox = New DevExpress.XtraEditors.TextEdit()
        Me.modelColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.colorBox = New DevExpress.XtraEditors.TextEdit()
        Me.colorColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.unitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.commentColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.notesColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.titleColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.stageBox = New DevExpress.XtraEditors.TextEdit()
        Me.autoCodeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.locationColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.detailNameBox = New DevExpress.XtraEditors.TextEdit()
        Me.stageTypeColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.remarkBox = New DevExpress.XtraEditors.TextEdit()
        Me.remarkColumnsBox = New DevExpress.XtraEditors.TextEdit()
        Me.unitColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.codeDigitsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.stageTypeBox = New DevExpress.XtraEditors.TextEdit()
        Me.warehouseLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.detailCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.detailKeyBox = New DevExpress.XtraEditors.TextEdit()
        Me.IZdtSrc = New DevExpress.XtraEditors.LookUpEdit()
        Me.separatorBox = New DevExpress.XtraEditors.TextEdit()
        Me.trimCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.currentValueBox = New DevExpress.XtraEditors.TextEdit()
        Me.IZdtTnam = New DevExpress.XtraEditors.LookUpEdit()
        Me.IZdtTname = New DevExpress.XtraEditors.LookUpEdit()
        Me.IZbS11 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoTelef1 = New DevExpress.XtraEditors.TextEdit()
        Me.Txt_CurCustomerGridColSearchWindow = New DevExpress.XtraEditors.TextEdit()
        Me.KWCount = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS12 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS13 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS14 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS15 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS16 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS17 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS18 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS19 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS20 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS21 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS22 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS23 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS24 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS25 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS26 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS27 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS28 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS29 = New DevExpress.XtraEditors.TextEdit()
        Me.IZbS30 = New DevExpress.XtraEditors.TextEdit()
        Me.IZChk56 = New DevExpress.XtraEditors.CheckEdit()
        Me.VCINT = New DevExpress.XtraEditors.TextEdit()
        Me.IZChkB1 = New DevExpress.XtraEditors.CheckEdit()
        Me.NeoApEmpre12 = New DevExpress.XtraEditors.TextEdit()
        Me.Padre = New DevExpress.XtraEditors.TextEdit()
        Me.NeoTipoDoc = New DevExpress.XtraEditors.TextEdit()
        Me.Tipodoc = New DevExpress.XtraEditors.TextEdit()
        Me.NeoNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.NeoNumDoc2 = New DevExpress.XtraEditors.TextEdit()
        Me.ToTurn = New DevExpress.XtraEditors.TextEdit()
        Me.Facebook = New DevExpress.XtraEditors.TextEdit()
        Me.ToDom0 = New DevExpress.XtraEditors.TextEdit()
        Me.ToDom = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre5 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoTelef3 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoCiudad12 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoMunic12 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoBarrio12 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoCalle = New DevExpress.XtraEditors.TextEdit()
        Me.NeoNume = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApto = New DevExpress.XtraEditors.TextEdit()
        Me.NeoTelef4 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoAut = New DevExpress.XtraEditors.TextEdit()
        Me.Ccrcd10 = New DevExpress.XtraEditors.CheckEdit()
        Me.NeoNotasCliente = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre2_3 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre2_4 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApPais2_2 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre2_11 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre2_10 = New DevExpress.XtraEditors.TextEdit()
        Me.ApartadoAereo = New DevExpress.XtraEditors.TextEdit()
        Me.TokAut = New DevExpress.XtraEditors.TextEdit()
        Me.Cequen = New DevExpress.XtraEditors.TextEdit()
        Me.Aublica = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApPais = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre = New DevExpress.XtraEditors.TextEdit()
        Me.NeoTecnEmpre = New DevExpress.XtraEditors.TextEdit()
        Me.Biro = New DevExpress.XtraEditors.TextEdit()
        Me.Cinta = New DevExpress.XtraEditors.CheckEdit()
        Me.NeoApPais2 = New DevExpress.XtraEditors.TextEdit()
        Me.Ccrcd09 = New DevExpress.XtraEditors.CheckEdit()
        Me.NeoTecnEmpre2 = New DevExpress.XtraEditors.TextEdit()
        Me.NeoApEmpre2 = New DevExpress.XtraEditors.TextEdit()
        Me.Txt_LineCount = New DevExpress.XtraEditors.TextEdit()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.descriptionBox, Me.descriptionColumnEdit, Me.stageColumnEdit, Me.codeColumnEdit, Me.locationLookUp, Me.detailNameColumnEdit,
            Me.categoryBox, Me.categoryColumnEdit, Me.barcodeBox, Me.barcodeColumnEdit, Me.emailColumnEdit, Me.brandBox,
            Me.brandColumnEdit, Me.phoneColumnEdit, Me.addressColumnEdit, Me.nameColumnEdit, Me.modelBox, Me.modelColumnEdit,
            Me.colorBox, Me.colorColumnEdit, Me.unitLookUp, Me.commentColumnEdit, Me.notesColumnEdit, Me.titleColumnEdit,
            Me.stageBox, Me.autoCodeCheck, Me.locationColumnEdit, Me.detailNameBox, Me.stageTypeColumnEdit, Me.remarkBox,
            Me.remarkColumnsBox, Me.unitColumnEdit, Me.codeDigitsEdit, Me.stageTypeBox, Me.warehouseLookUp, Me.detailCheck,
            Me.detailKeyBox, Me.IZdtSrc, Me.separatorBox, Me.trimCheck, Me.currentValueBox, Me.IZdtTnam,
            Me.IZdtTname, Me.IZbS11, Me.NeoTelef1, Me.Txt_CurCustomerGridColSearchWindow, Me.KWCount, Me.IZbS12,
            Me.IZbS13, Me.IZbS14, Me.IZbS15, Me.IZbS16, Me.IZbS17, Me.IZbS18,
            Me.IZbS19, Me.IZbS20, Me.IZbS21, Me.IZbS22, Me.IZbS23, Me.IZbS24,
            Me.IZbS25, Me.IZbS26, Me.IZbS27, Me.IZbS28, Me.IZbS29, Me.IZbS30,
            Me.IZChk56, Me.VCINT, Me.IZChkB1, Me.NeoApEmpre12, Me.Padre, Me.NeoTipoDoc,
            Me.Tipodoc, Me.NeoNumDoc, Me.NeoNumDoc2, Me.ToTurn, Me.Facebook, Me.ToDom0,
            Me.ToDom, Me.NeoApEmpre5, Me.NeoTelef3, Me.NeoCiudad12, Me.NeoMunic12, Me.NeoBarrio12,
            Me.NeoCalle, Me.NeoNume, Me.NeoApto, Me.NeoTelef4, Me.NeoAut, Me.Ccrcd10,
            Me.NeoNotasCliente, Me.NeoApEmpre2_3, Me.NeoApEmpre2_4, Me.NeoApPais2_2, Me.NeoApEmpre2_11, Me.NeoApEmpre2_10,
            Me.ApartadoAereo, Me.TokAut, Me.Cequen, Me.Aublica, Me.NeoApPais, Me.NeoApEmpre,
            Me.NeoTecnEmpre, Me.Biro, Me.Cinta, Me.NeoApPais2, Me.Ccrcd09, Me.NeoTecnEmpre2,
            Me.NeoApEmpre2, Me.Txt_LineCount})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
