<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bg
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bg))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarMessage = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnTestUdp = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnListIPv4 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAktifListener = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCheckPort = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnListTask = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit47 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordDBMySql = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.Database_ListDB_Telegram = New DevExpress.XtraEditors.LookUpEdit()
        Me.EmailSetVerify_Telegram = New DevExpress.XtraEditors.TextEdit()
        Me.BtnStatusBell = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ProgresTelegram = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GridListCfg = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.BtnScanRouter = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnConfigFromExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btncekActive = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnValidDataListRouterOS = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.ProgresDataListRouterOS = New DevExpress.XtraEditors.ProgressBarControl()
        Me.BtnSetSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMigrasi = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BukaFolderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopytoClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TimerBell = New System.Windows.Forms.Timer(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.TextEdit47.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordDBMySql.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Database_ListDB_Telegram.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailSetVerify_Telegram.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ProgresTelegram.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridListCfg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.ProgresDataListRouterOS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.grv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarMessage})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 1
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main Menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.Text = "Main Menu"
        Me.Bar1.Visible = False
        '
        'Bar2
        '
        Me.Bar2.BarName = "Tools"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Tools"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarMessage)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'BarMessage
        '
        Me.BarMessage.Caption = "Status Message"
        Me.BarMessage.Id = 0
        Me.BarMessage.ImageOptions.Image = ImageResources.GetBitmap453()
        Me.BarMessage.Name = "BarMessage"
        Me.BarMessage.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager1
        Me.BarDockControlTop.Size = New System.Drawing.Size(895, 41)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 696)
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(895, 26)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 41)
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 655)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(895, 41)
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 655)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 41)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(895, 655)
        Me.XtraTabControl1.TabIndex = 286
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Controls.Add(Me.GridListCfg)
        Me.XtraTabPage1.ImageOptions.Image = ImageResources.LoadBitmap112()
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(893, 627)
        Me.XtraTabPage1.Text = "Tools : Network"
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.BtnTestUdp)
        Me.GroupControl3.Controls.Add(Me.BtnListIPv4)
        Me.GroupControl3.Controls.Add(Me.BtnAktifListener)
        Me.GroupControl3.Controls.Add(Me.BtnCheckPort)
        Me.GroupControl3.Controls.Add(Me.BtnListTask)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.TextEdit47)
        Me.GroupControl3.Controls.Add(Me.GroupControl4)
        Me.GroupControl3.Controls.Add(Me.PasswordDBMySql)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.Database_ListDB_Telegram)
        Me.GroupControl3.Controls.Add(Me.EmailSetVerify_Telegram)
        Me.GroupControl3.Controls.Add(Me.BtnStatusBell)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(880, 210)
        Me.GroupControl3.TabIndex = 579
        Me.GroupControl3.Text = "Aplikasi"
        '
        'BtnTestUdp
        '
        Me.BtnTestUdp.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnTestUdp.Appearance.Options.UseFont = True
        Me.BtnTestUdp.ImageOptions.Image = ImageResources.GetMapsBitmap()
        Me.BtnTestUdp.Location = New System.Drawing.Point(9, 168)
        Me.BtnTestUdp.Name = "BtnTestUdp"
        Me.BtnTestUdp.Size = New System.Drawing.Size(192, 29)
        Me.BtnTestUdp.TabIndex = 589
        Me.BtnTestUdp.Text = "Test 2 Way UDP"
        '
        'BtnListIPv4
        '
        Me.BtnListIPv4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnListIPv4.Appearance.Options.UseFont = True
        Me.BtnListIPv4.ImageOptions.Image = ImageResources.BitmapResource084()
        Me.BtnListIPv4.Location = New System.Drawing.Point(9, 104)
        Me.BtnListIPv4.Name = "BtnListIPv4"
        Me.BtnListIPv4.Size = New System.Drawing.Size(192, 29)
        Me.BtnListIPv4.TabIndex = 588
        Me.BtnListIPv4.Text = "IP View Lists"
        '
        'BtnAktifListener
        '
        Me.BtnAktifListener.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnAktifListener.Appearance.Options.UseFont = True
        Me.BtnAktifListener.ImageOptions.Image = ImageResources.BitmapResource087()
        Me.BtnAktifListener.Location = New System.Drawing.Point(9, 136)
        Me.BtnAktifListener.Name = "BtnAktifListener"
        Me.BtnAktifListener.Size = New System.Drawing.Size(192, 29)
        Me.BtnAktifListener.TabIndex = 587
        Me.BtnAktifListener.Text = "Listener (Netstat)"
        '
        'BtnCheckPort
        '
        Me.BtnCheckPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCheckPort.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnCheckPort.Appearance.Options.UseFont = True
        Me.BtnCheckPort.ImageOptions.Image = ImageResources.GetBitmap903()
        Me.BtnCheckPort.Location = New System.Drawing.Point(683, 104)
        Me.BtnCheckPort.Name = "BtnCheckPort"
        Me.BtnCheckPort.Size = New System.Drawing.Size(192, 29)
        ToolTipTitleItem17.Text = "Info"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Checking Port and Link on Telegram"
        SuperToolTip5.Items.Add(ToolTipTitleItem17)
        SuperToolTip5.Items.Add(ToolTipItem17)
        Me.BtnCheckPort.SuperTip = SuperToolTip5
        Me.BtnCheckPort.TabIndex = 586
        Me.BtnCheckPort.Text = "Validasi Port/List"
        '
        'BtnListTask
        '
        Me.BtnListTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnListTask.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnListTask.Appearance.Options.UseFont = True
        Me.BtnListTask.ImageOptions.Image = ImageResources.GetBitmap1052()
        Me.BtnListTask.Location = New System.Drawing.Point(683, 136)
        Me.BtnListTask.Name = "BtnListTask"
        Me.BtnListTask.Size = New System.Drawing.Size(192, 29)
        ToolTipTitleItem18.Text = "Info"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Melihat Status Port Aktif Yang terpasang"
        SuperToolTip6.Items.Add(ToolTipTitleItem18)
        SuperToolTip6.Items.Add(ToolTipItem18)
        Me.BtnListTask.SuperTip = SuperToolTip6
        Me.BtnListTask.TabIndex = 585
        Me.BtnListTask.Text = "Hapus Konfigurasi"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(386, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl4.TabIndex = 584
        Me.LabelControl4.Text = "Password"
        '
        'TextEdit47
        '
        Me.TextEdit47.EditValue = True
        Me.TextEdit47.Location = New System.Drawing.Point(385, 178)
        Me.TextEdit47.Name = "TextEdit47"
        Me.TextEdit47.Properties.Caption = "Tampilkan Password"
        Me.TextEdit47.Size = New System.Drawing.Size(265, 20)
        Me.TextEdit47.TabIndex = 583
        '
        'GroupControl4
        '
        Me.GroupControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GroupControl4.Location = New System.Drawing.Point(9, 78)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(118, 13)
        Me.GroupControl4.TabIndex = 580
        Me.GroupControl4.Text = "Pilih Database Telegram"
        '
        'PasswordDBMySql
        '
        Me.PasswordDBMySql.Enabled = False
        Me.PasswordDBMySql.Location = New System.Drawing.Point(203, 75)
        Me.PasswordDBMySql.Name = "PasswordDBMySql"
        Me.PasswordDBMySql.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PasswordDBMySql.Size = New System.Drawing.Size(437, 20)
        Me.PasswordDBMySql.TabIndex = 579
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(9, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl9.TabIndex = 582
        Me.LabelControl9.Text = "Username"
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(9, 52)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl8.TabIndex = 578
        Me.LabelControl8.Text = "Email Verify Telegram"
        '
        'Database_ListDB_Telegram
        '
        Me.Database_ListDB_Telegram.Location = New System.Drawing.Point(203, 24)
        Me.Database_ListDB_Telegram.MenuManager = Me.BarManager1
        Me.Database_ListDB_Telegram.Name = "Database_ListDB_Telegram"
        Me.Database_ListDB_Telegram.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Database_ListDB_Telegram.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.Database_ListDB_Telegram.Properties.MaxLength = 12
        Me.Database_ListDB_Telegram.Properties.NullText = ""
        Me.Database_ListDB_Telegram.Size = New System.Drawing.Size(168, 20)
        Me.Database_ListDB_Telegram.TabIndex = 581
        '
        'EmailSetVerify_Telegram
        '
        Me.EmailSetVerify_Telegram.Enabled = False
        Me.EmailSetVerify_Telegram.Location = New System.Drawing.Point(203, 49)
        Me.EmailSetVerify_Telegram.Name = "EmailSetVerify_Telegram"
        Me.EmailSetVerify_Telegram.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EmailSetVerify_Telegram.Size = New System.Drawing.Size(437, 20)
        Me.EmailSetVerify_Telegram.TabIndex = 577
        '
        'BtnStatusBell
        '
        Me.BtnStatusBell.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStatusBell.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnStatusBell.Appearance.Options.UseFont = True
        Me.BtnStatusBell.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.BtnStatusBell.Location = New System.Drawing.Point(683, 168)
        Me.BtnStatusBell.Name = "BtnStatusBell"
        Me.BtnStatusBell.Size = New System.Drawing.Size(192, 29)
        ToolTipTitleItem19.Text = "Info"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = resources.GetString("ToolTipItem19.Text")
        SuperToolTip7.Items.Add(ToolTipTitleItem19)
        SuperToolTip7.Items.Add(ToolTipItem19)
        Me.BtnStatusBell.SuperTip = SuperToolTip7
        Me.BtnStatusBell.TabIndex = 576
        Me.BtnStatusBell.Text = "Lihat Status Service"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.ProgresTelegram)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 219)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(880, 53)
        Me.GroupControl1.TabIndex = 578
        Me.GroupControl1.Text = "Info Database"
        '
        'ProgresTelegram
        '
        Me.ProgresTelegram.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgresTelegram.Location = New System.Drawing.Point(9, 23)
        Me.ProgresTelegram.Name = "ProgresTelegram"
        Me.ProgresTelegram.Properties.ShowTitle = True
        Me.ProgresTelegram.Properties.Step = 1
        Me.ProgresTelegram.Size = New System.Drawing.Size(866, 25)
        Me.ProgresTelegram.TabIndex = 115
        '
        'GridListCfg
        '
        Me.GridListCfg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridListCfg.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridListCfg.Location = New System.Drawing.Point(3, 275)
        Me.GridListCfg.MainView = Me.GridView6
        Me.GridListCfg.Name = "GridListCfg"
        Me.GridListCfg.Size = New System.Drawing.Size(880, 358)
        Me.GridListCfg.TabIndex = 577
        Me.GridListCfg.UseEmbeddedNavigator = True
        Me.GridListCfg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView6.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView6.Appearance.GroupRow.Options.UseFont = True
        Me.GridView6.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView6.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView6.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView6.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView6.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView6.Appearance.Row.Options.UseFont = True
        Me.GridView6.ColumnPanelRowHeight = 23
        Me.GridView6.GridControl = Me.GridListCfg
        Me.GridView6.IndicatorWidth = 43
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsBehavior.Editable = False
        Me.GridView6.OptionsBehavior.ReadOnly = True
        Me.GridView6.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView6.OptionsSelection.MultiSelect = True
        Me.GridView6.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView6.OptionsView.EnableAppearanceOddRow = True
        Me.GridView6.OptionsView.RowAutoHeight = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.BtnScanRouter)
        Me.XtraTabPage2.Controls.Add(Me.BtnConfigFromExcel)
        Me.XtraTabPage2.Controls.Add(Me.btncekActive)
        Me.XtraTabPage2.Controls.Add(Me.BtnValidDataListRouterOS)
        Me.XtraTabPage2.Controls.Add(Me.ProgressPanel1)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl9)
        Me.XtraTabPage2.Controls.Add(Me.BtnSetSchedule)
        Me.XtraTabPage2.Controls.Add(Me.BtnMigrasi)
        Me.XtraTabPage2.Controls.Add(Me.GridControl6)
        Me.XtraTabPage2.ImageOptions.Image = ImageResources.GetBitmap052()
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(893, 627)
        Me.XtraTabPage2.Text = "Tools : Mikrotik"
        '
        'BtnScanRouter
        '
        Me.BtnScanRouter.Location = New System.Drawing.Point(718, 6)
        Me.BtnScanRouter.Name = "BtnScanRouter"
        Me.BtnScanRouter.Size = New System.Drawing.Size(70, 25)
        Me.BtnScanRouter.TabIndex = 584
        Me.BtnScanRouter.Text = "Hapus Ping"
        Me.BtnScanRouter.Visible = False
        '
        'BtnConfigFromExcel
        '
        Me.BtnConfigFromExcel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnConfigFromExcel.Appearance.Options.UseFont = True
        Me.BtnConfigFromExcel.ImageOptions.Image = ImageResources.GetBitmap1134()
        Me.BtnConfigFromExcel.Location = New System.Drawing.Point(575, 51)
        Me.BtnConfigFromExcel.Name = "BtnConfigFromExcel"
        Me.BtnConfigFromExcel.Size = New System.Drawing.Size(202, 36)
        ToolTipTitleItem3.Text = "Info"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Konfigurasi Mikrotik bisa di lihat pada"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Struktur_Fusion_order_Internet"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem4)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        Me.BtnConfigFromExcel.SuperTip = SuperToolTip1
        Me.BtnConfigFromExcel.TabIndex = 583
        Me.BtnConfigFromExcel.Text = "Konfigurasi Dari Excel Management"
        '
        'btncekActive
        '
        Me.btncekActive.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btncekActive.Appearance.Options.UseFont = True
        Me.btncekActive.Location = New System.Drawing.Point(794, 37)
        Me.btncekActive.Name = "btncekActive"
        Me.btncekActive.Size = New System.Drawing.Size(70, 22)
        Me.btncekActive.TabIndex = 582
        Me.btncekActive.Text = "ping"
        Me.btncekActive.Visible = False
        '
        'BtnValidDataListRouterOS
        '
        Me.BtnValidDataListRouterOS.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnValidDataListRouterOS.Appearance.Options.UseFont = True
        Me.BtnValidDataListRouterOS.Location = New System.Drawing.Point(794, 65)
        Me.BtnValidDataListRouterOS.Name = "BtnValidDataListRouterOS"
        Me.BtnValidDataListRouterOS.Size = New System.Drawing.Size(70, 22)
        Me.BtnValidDataListRouterOS.TabIndex = 581
        Me.BtnValidDataListRouterOS.Text = "Reset"
        Me.BtnValidDataListRouterOS.Visible = False
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Tempus Sans ITC", 12.0!)
        Me.ProgressPanel1.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Tempus Sans ITC", 8.25!)
        Me.ProgressPanel1.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanel1.Caption = "Panel Sedang Bekerja"
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.ImageHorzOffset = 20
        Me.ProgressPanel1.Location = New System.Drawing.Point(207, 51)
        Me.ProgressPanel1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.Size = New System.Drawing.Size(251, 36)
        Me.ProgressPanel1.TabIndex = 580
        Me.ProgressPanel1.Text = "ProgressPanel1"
        Me.ProgressPanel1.Visible = False
        '
        'GroupControl9
        '
        Me.GroupControl9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl9.Controls.Add(Me.ProgresDataListRouterOS)
        Me.GroupControl9.Location = New System.Drawing.Point(3, 93)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(883, 59)
        Me.GroupControl9.TabIndex = 579
        Me.GroupControl9.Text = "Info Database"
        '
        'ProgresDataListRouterOS
        '
        Me.ProgresDataListRouterOS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgresDataListRouterOS.Location = New System.Drawing.Point(9, 29)
        Me.ProgresDataListRouterOS.Name = "ProgresDataListRouterOS"
        Me.ProgresDataListRouterOS.Properties.ShowTitle = True
        Me.ProgresDataListRouterOS.Properties.Step = 1
        Me.ProgresDataListRouterOS.Size = New System.Drawing.Size(869, 25)
        Me.ProgresDataListRouterOS.TabIndex = 115
        '
        'BtnSetSchedule
        '
        Me.BtnSetSchedule.Location = New System.Drawing.Point(794, 6)
        Me.BtnSetSchedule.Name = "BtnSetSchedule"
        Me.BtnSetSchedule.Size = New System.Drawing.Size(70, 25)
        Me.BtnSetSchedule.TabIndex = 578
        Me.BtnSetSchedule.Text = "SetSchedule"
        Me.BtnSetSchedule.Visible = False
        '
        'BtnMigrasi
        '
        Me.BtnMigrasi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnMigrasi.Appearance.Options.UseFont = True
        Me.BtnMigrasi.ImageOptions.Image = ImageResources.GetBitmap052()
        Me.BtnMigrasi.Location = New System.Drawing.Point(3, 51)
        Me.BtnMigrasi.Name = "BtnMigrasi"
        Me.BtnMigrasi.Size = New System.Drawing.Size(202, 36)
        Me.BtnMigrasi.TabIndex = 577
        Me.BtnMigrasi.Text = "Proses Migrasi"
        '
        'GridControl6
        '
        Me.GridControl6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl6.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridControl6.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl6.Location = New System.Drawing.Point(3, 158)
        Me.GridControl6.MainView = Me.grv
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.Size = New System.Drawing.Size(883, 463)
        Me.GridControl6.TabIndex = 573
        Me.GridControl6.UseEmbeddedNavigator = True
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grv})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BukaFolderToolStripMenuItem1, Me.ToolStripSeparator2, Me.CopytoClipboardToolStripMenuItem, Me.ConfiToolStripMenuItem, Me.PingToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(287, 98)
        '
        'BukaFolderToolStripMenuItem1
        '
        Me.BukaFolderToolStripMenuItem1.Image = ImageResources.GetBitmap0542()
        Me.BukaFolderToolStripMenuItem1.Name = "BukaFolderToolStripMenuItem1"
        Me.BukaFolderToolStripMenuItem1.Size = New System.Drawing.Size(286, 22)
        Me.BukaFolderToolStripMenuItem1.Text = "Aktifkan Mikrotik"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(283, 6)
        '
        'CopytoClipboardToolStripMenuItem
        '
        Me.CopytoClipboardToolStripMenuItem.Image = ImageResources.GetBitmap084()
        Me.CopytoClipboardToolStripMenuItem.Name = "CopytoClipboardToolStripMenuItem"
        Me.CopytoClipboardToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.CopytoClipboardToolStripMenuItem.Text = "Buka Management"
        '
        'ConfiToolStripMenuItem
        '
        Me.ConfiToolStripMenuItem.Image = ImageResources.GetBitmap922()
        Me.ConfiToolStripMenuItem.Name = "ConfiToolStripMenuItem"
        Me.ConfiToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.ConfiToolStripMenuItem.Text = "Cek Konfigurasi"
        '
        'PingToolStripMenuItem
        '
        Me.PingToolStripMenuItem.Image = ImageResources.GetBitmap922()
        Me.PingToolStripMenuItem.Name = "PingToolStripMenuItem"
        Me.PingToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.PingToolStripMenuItem.Text = "Ping"
        '
        'grv
        '
        Me.grv.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.grv.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.grv.Appearance.GroupRow.Options.UseFont = True
        Me.grv.Appearance.GroupRow.Options.UseForeColor = True
        Me.grv.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.grv.Appearance.HeaderPanel.Options.UseFont = True
        Me.grv.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grv.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grv.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.grv.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.grv.Appearance.Row.Options.UseFont = True
        Me.grv.ColumnPanelRowHeight = 23
        Me.grv.GridControl = Me.GridControl6
        Me.grv.IndicatorWidth = 43
        Me.grv.Name = "grv"
        Me.grv.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grv.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grv.OptionsBehavior.Editable = False
        Me.grv.OptionsBehavior.ReadOnly = True
        Me.grv.OptionsNavigation.EnterMoveNextColumn = True
        Me.grv.OptionsSelection.MultiSelect = True
        Me.grv.OptionsView.EnableAppearanceEvenRow = True
        Me.grv.OptionsView.EnableAppearanceOddRow = True
        Me.grv.OptionsView.RowAutoHeight = True
        Me.grv.OptionsView.ShowGroupPanel = False
        '
        'TimerBell
        '
        Me.TimerBell.Interval = 10000
        '
        'bg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 722)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "bg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tools : Management Monitoring Network"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.TextEdit47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordDBMySql.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Database_ListDB_Telegram.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailSetVerify_Telegram.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ProgresTelegram.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridListCfg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        CType(Me.ProgresDataListRouterOS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.grv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgresTelegram As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridListCfg As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnStatusBell As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnScanRouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BukaFolderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopytoClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordDBMySql As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Database_ListDB_Telegram As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmailSetVerify_Telegram As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit47 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BtnConfigFromExcel As DevExpress.XtraEditors.SimpleButton
    Private WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents BarMessage As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btncekActive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnValidDataListRouterOS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgresDataListRouterOS As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BtnSetSchedule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMigrasi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl6 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TimerBell As System.Windows.Forms.Timer
    Friend WithEvents BtnCheckPort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnListTask As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAktifListener As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTestUdp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnListIPv4 As DevExpress.XtraEditors.SimpleButton
End Class
