Partial Public Class OptionsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm2))
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage01 = New DevExpress.XtraTab.XtraTabPage()
        Me.Group03 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton08 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton07 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit01 = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.Bar01 = New DevExpress.XtraBars.Bar()
        Me.Bar02 = New DevExpress.XtraBars.Bar()
        Me.Bar03 = New DevExpress.XtraBars.Bar()
        Me.ButtonItem01 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem02 = New DevExpress.XtraBars.BarButtonItem()
        Me.DockControl01 = New DevExpress.XtraBars.BarDockControl()
        Me.DockControl02 = New DevExpress.XtraBars.BarDockControl()
        Me.DockControl03 = New DevExpress.XtraBars.BarDockControl()
        Me.DockControl04 = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl06 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton06 = New DevExpress.XtraEditors.SimpleButton()
        Me.Group02 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton01 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton02 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton03 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton04 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton05 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEdit05 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl05 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl01 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl02 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit03 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl03 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit04 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl04 = New DevExpress.XtraEditors.LabelControl()
        Me.Group01 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit18 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit19 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit20 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit21 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit12 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit13 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit14 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit15 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit16 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit17 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit02 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit03 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit04 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit05 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit06 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit07 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit08 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit09 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit01 = New DevExpress.XtraEditors.CheckEdit()
        Me.TabPage02 = New DevExpress.XtraTab.XtraTabPage()
        Me.Group06 = New DevExpress.XtraEditors.GroupControl()
        Me.DebugCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.Group05 = New DevExpress.XtraEditors.GroupControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit06 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit22 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit05 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.Group04 = New DevExpress.XtraEditors.GroupControl()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SimpleButton09 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl07 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit02 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl08 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit03 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl09 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit04 = New DevExpress.XtraEditors.TextEdit()
        Me.TabPage03 = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerText = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThemeChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeoutText = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserText = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordText = New DevExpress.XtraEditors.TextEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PortText = New DevExpress.XtraEditors.TextEdit()
        Me.DatabaseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseText = New DevExpress.XtraEditors.TextEdit()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HostLabel = New System.Windows.Forms.Label()
        Me.PrefixLabel = New System.Windows.Forms.Label()
        Me.RetryCountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.RetryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EncodingChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.AutoStartCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GeneralOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TrayIconCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UpdateCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage01.SuspendLayout()
        CType(Me.Group03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group03.SuspendLayout()
        CType(Me.TextEdit01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group02.SuspendLayout()
        CType(Me.LookUpEdit05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group01.SuspendLayout()
        CType(Me.CheckEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage02.SuspendLayout()
        CType(Me.Group06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group06.SuspendLayout()
        CType(Me.DebugCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group05.SuspendLayout()
        CType(Me.TextEdit06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group04.SuspendLayout()
        CType(Me.TimeoutSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage03.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConnectionGroup.SuspendLayout()
        CType(Me.RetryCountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EncodingChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoStartCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrayIconCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpdateCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 41)
        Me.TabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.TabControl.SelectedTabPage = Me.TabPage01
        Me.TabControl.Size = New System.Drawing.Size(808, 451)
        Me.TabControl.TabIndex = 256
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage01, Me.TabPage02, Me.TabPage03})
        Me.TabPage01.Controls.Add(Me.Group03)
        Me.TabPage01.Controls.Add(Me.Group02)
        Me.TabPage01.Controls.Add(Me.Group01)
        Me.TabPage01.ImageOptions.Image = ImageResources.GetBitmap962
        Me.TabPage01.Name = CallerVerifier.GetString2(-1143157076)
        Me.TabPage01.Size = New System.Drawing.Size(806, 423)
        Me.TabPage01.Text = CallerVerifier.GetString2(-1144022376)
        Me.Group03.Controls.Add(Me.SimpleButton08)
        Me.Group03.Controls.Add(Me.SimpleButton07)
        Me.Group03.Controls.Add(Me.TextEdit01)
        Me.Group03.Controls.Add(Me.LabelControl06)
        Me.Group03.Controls.Add(Me.SimpleButton06)
        Me.Group03.Location = New System.Drawing.Point(3, 313)
        Me.Group03.Name = CallerVerifier.GetString2(-1144102805)
        Me.Group03.Size = New System.Drawing.Size(382, 101)
        Me.Group03.TabIndex = 292
        Me.Group03.Text = CallerVerifier.GetString2(-1143112259)
        Me.SimpleButton08.Location = New System.Drawing.Point(289, 73)
        Me.SimpleButton08.Name = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton08.Size = New System.Drawing.Size(82, 23)
        Me.SimpleButton08.TabIndex = 295
        Me.SimpleButton08.Text = CallerVerifier.GetString2(-1143153268)
        Me.SimpleButton07.ImageOptions.Image = ImageResources.ButtonImage07
        Me.SimpleButton07.Location = New System.Drawing.Point(11, 72)
        Me.SimpleButton07.Name = CallerVerifier.GetString2(-1144102569)
        Me.SimpleButton07.Size = New System.Drawing.Size(248, 23)
        Me.SimpleButton07.TabIndex = 294
        Me.SimpleButton07.Text = CallerVerifier.GetString2(-1143112338)
        Me.TextEdit01.Location = New System.Drawing.Point(11, 46)
        Me.TextEdit01.MenuManager = Me.BarManager
        Me.TextEdit01.Name = CallerVerifier.GetString2(-1143112391)
        Me.TextEdit01.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit01.Size = New System.Drawing.Size(335, 20)
        Me.TextEdit01.TabIndex = 290
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar01, Me.Bar02, Me.Bar03})
        Me.BarManager.DockControls.Add(Me.DockControl01)
        Me.BarManager.DockControls.Add(Me.DockControl02)
        Me.BarManager.DockControls.Add(Me.DockControl03)
        Me.BarManager.DockControls.Add(Me.DockControl04)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ButtonItem01, Me.ButtonItem02})
        Me.BarManager.MainMenu = Me.Bar02
        Me.BarManager.MaxItemId = 7
        Me.BarManager.StatusBar = Me.Bar03
        Me.Bar01.BarName = CallerVerifier.GetString2(-1144329550)
        Me.Bar01.DockCol = 0
        Me.Bar01.DockRow = 1
        Me.Bar01.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar01.OptionsBar.AllowQuickCustomization = False
        Me.Bar01.OptionsBar.DrawDragBorder = False
        Me.Bar01.Text = CallerVerifier.GetString2(-1144329550)
        Me.Bar01.Visible = False
        Me.Bar02.BarName = CallerVerifier.GetString2(-1144025303)
        Me.Bar02.DockCol = 0
        Me.Bar02.DockRow = 0
        Me.Bar02.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar02.OptionsBar.AllowQuickCustomization = False
        Me.Bar02.OptionsBar.DrawDragBorder = False
        Me.Bar02.OptionsBar.MultiLine = True
        Me.Bar02.OptionsBar.UseWholeRow = True
        Me.Bar02.Text = CallerVerifier.GetString2(-1144025303)
        Me.Bar02.Visible = False
        Me.Bar03.BarName = CallerVerifier.GetString2(-1144024158)
        Me.Bar03.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar03.DockCol = 0
        Me.Bar03.DockRow = 0
        Me.Bar03.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar03.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem01), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem02)})
        Me.Bar03.OptionsBar.AllowQuickCustomization = False
        Me.Bar03.OptionsBar.DrawDragBorder = False
        Me.Bar03.OptionsBar.UseWholeRow = True
        Me.Bar03.Text = CallerVerifier.GetString2(-1144024158)
        Me.ButtonItem01.Caption = CallerVerifier.GetString2(-1144025067)
        Me.ButtonItem01.Id = 0
        Me.ButtonItem01.ImageOptions.Image = ImageResources.BitmapResource011
        Me.ButtonItem01.Name = CallerVerifier.GetString2(-1144205561)
        Me.ButtonItem01.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ButtonItem02.Caption = CallerVerifier.GetString2(-1144011280)
        Me.ButtonItem02.Id = 5
        Me.ButtonItem02.ImageOptions.Image = ImageResources.GetBitmap0142
        Me.ButtonItem02.Name = CallerVerifier.GetString2(-1144205077)
        Me.ButtonItem02.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.DockControl01.CausesValidation = False
        Me.DockControl01.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockControl01.Location = New System.Drawing.Point(0, 0)
        Me.DockControl01.Manager = Me.BarManager
        Me.DockControl01.Size = New System.Drawing.Size(808, 41)
        Me.DockControl02.CausesValidation = False
        Me.DockControl02.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockControl02.Location = New System.Drawing.Point(0, 492)
        Me.DockControl02.Manager = Me.BarManager
        Me.DockControl02.Size = New System.Drawing.Size(808, 26)
        Me.DockControl03.CausesValidation = False
        Me.DockControl03.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockControl03.Location = New System.Drawing.Point(0, 41)
        Me.DockControl03.Manager = Me.BarManager
        Me.DockControl03.Size = New System.Drawing.Size(0, 451)
        Me.DockControl04.CausesValidation = False
        Me.DockControl04.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockControl04.Location = New System.Drawing.Point(808, 41)
        Me.DockControl04.Manager = Me.BarManager
        Me.DockControl04.Size = New System.Drawing.Size(0, 451)
        Me.LabelControl06.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl06.Appearance.Options.UseForeColor = True
        Me.LabelControl06.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl06.Location = New System.Drawing.Point(11, 27)
        Me.LabelControl06.Name = CallerVerifier.GetString2(-1144234873)
        Me.LabelControl06.Size = New System.Drawing.Size(168, 13)
        Me.LabelControl06.TabIndex = 292
        Me.LabelControl06.Text = CallerVerifier.GetString2(-1143112441)
        Me.SimpleButton06.Location = New System.Drawing.Point(348, 47)
        Me.SimpleButton06.Name = CallerVerifier.GetString2(-1144226688)
        Me.SimpleButton06.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton06.TabIndex = 291
        Me.SimpleButton06.Text = CallerVerifier.GetString2(-1144056449)
        Me.Group02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group02.Controls.Add(Me.SimpleButton01)
        Me.Group02.Controls.Add(Me.SimpleButton02)
        Me.Group02.Controls.Add(Me.SimpleButton03)
        Me.Group02.Controls.Add(Me.SimpleButton04)
        Me.Group02.Controls.Add(Me.SimpleButton05)
        Me.Group02.Controls.Add(Me.LookUpEdit05)
        Me.Group02.Controls.Add(Me.LabelControl05)
        Me.Group02.Controls.Add(Me.LookUpEdit01)
        Me.Group02.Controls.Add(Me.LabelControl01)
        Me.Group02.Controls.Add(Me.LookUpEdit02)
        Me.Group02.Controls.Add(Me.LabelControl02)
        Me.Group02.Controls.Add(Me.LookUpEdit03)
        Me.Group02.Controls.Add(Me.LabelControl03)
        Me.Group02.Controls.Add(Me.LookUpEdit04)
        Me.Group02.Controls.Add(Me.LabelControl04)
        Me.Group02.Location = New System.Drawing.Point(390, 4)
        Me.Group02.Name = CallerVerifier.GetString2(-1144004115)
        Me.Group02.Size = New System.Drawing.Size(409, 158)
        Me.Group02.TabIndex = 291
        Me.Group02.Text = CallerVerifier.GetString2(-1143111996)
        Me.SimpleButton01.ImageOptions.Image = ImageResources.GetBitmap410
        Me.SimpleButton01.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton01.Location = New System.Drawing.Point(375, 130)
        Me.SimpleButton01.Name = CallerVerifier.GetString2(-1144059179)
        Me.SimpleButton01.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton01.TabIndex = 273
        Me.SimpleButton01.TabStop = False
        Me.SimpleButton01.Text = CallerVerifier.GetString2(-1144059179)
        Me.SimpleButton02.ImageOptions.Image = ImageResources.GetBitmap410
        Me.SimpleButton02.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton02.Location = New System.Drawing.Point(375, 104)
        Me.SimpleButton02.Name = CallerVerifier.GetString2(-1144003853)
        Me.SimpleButton02.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton02.TabIndex = 272
        Me.SimpleButton02.TabStop = False
        Me.SimpleButton02.Text = CallerVerifier.GetString2(-1144003853)
        Me.SimpleButton03.ImageOptions.Image = ImageResources.GetBitmap410
        Me.SimpleButton03.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton03.Location = New System.Drawing.Point(375, 78)
        Me.SimpleButton03.Name = CallerVerifier.GetString2(-1144061177)
        Me.SimpleButton03.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton03.TabIndex = 271
        Me.SimpleButton03.TabStop = False
        Me.SimpleButton03.Text = CallerVerifier.GetString2(-1144061177)
        Me.SimpleButton04.ImageOptions.Image = ImageResources.GetBitmap410
        Me.SimpleButton04.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton04.Location = New System.Drawing.Point(375, 52)
        Me.SimpleButton04.Name = CallerVerifier.GetString2(-1144060421)
        Me.SimpleButton04.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton04.TabIndex = 270
        Me.SimpleButton04.TabStop = False
        Me.SimpleButton04.Text = CallerVerifier.GetString2(-1144060421)
        Me.SimpleButton05.ImageOptions.Image = ImageResources.GetBitmap410
        Me.SimpleButton05.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton05.Location = New System.Drawing.Point(375, 26)
        Me.SimpleButton05.Name = CallerVerifier.GetString2(-1144060657)
        Me.SimpleButton05.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton05.TabIndex = 269
        Me.SimpleButton05.TabStop = False
        Me.SimpleButton05.Text = CallerVerifier.GetString2(-1144060657)
        Me.LookUpEdit05.Location = New System.Drawing.Point(141, 130)
        Me.LookUpEdit05.MenuManager = Me.BarManager
        Me.LookUpEdit05.Name = CallerVerifier.GetString2(-1144234385)
        Me.LookUpEdit05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit05.Properties.DropDownRows = 10
        Me.LookUpEdit05.Properties.NullText = ""
        Me.LookUpEdit05.Size = New System.Drawing.Size(228, 20)
        Me.LookUpEdit05.TabIndex = 84
        Me.LabelControl05.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl05.Location = New System.Drawing.Point(12, 133)
        Me.LabelControl05.Name = CallerVerifier.GetString2(-1144234428)
        Me.LabelControl05.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl05.TabIndex = 83
        Me.LabelControl05.Text = CallerVerifier.GetString2(-1144234449)
        Me.LookUpEdit01.Location = New System.Drawing.Point(141, 104)
        Me.LookUpEdit01.MenuManager = Me.BarManager
        Me.LookUpEdit01.Name = CallerVerifier.GetString2(-1144234482)
        Me.LookUpEdit01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit01.Properties.DropDownRows = 10
        Me.LookUpEdit01.Properties.NullText = ""
        Me.LookUpEdit01.Size = New System.Drawing.Size(228, 20)
        Me.LookUpEdit01.TabIndex = 82
        Me.LabelControl01.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl01.Appearance.Options.UseFont = True
        Me.LabelControl01.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl01.Location = New System.Drawing.Point(12, 107)
        Me.LabelControl01.Name = CallerVerifier.GetString2(-1144233989)
        Me.LabelControl01.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl01.TabIndex = 81
        Me.LabelControl01.Text = CallerVerifier.GetString2(-1144234034)
        Me.LookUpEdit02.Location = New System.Drawing.Point(141, 78)
        Me.LookUpEdit02.MenuManager = Me.BarManager
        Me.LookUpEdit02.Name = CallerVerifier.GetString2(-1144234065)
        Me.LookUpEdit02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit02.Properties.DropDownRows = 10
        Me.LookUpEdit02.Properties.NullText = ""
        Me.LookUpEdit02.Size = New System.Drawing.Size(228, 20)
        Me.LookUpEdit02.TabIndex = 80
        Me.LabelControl02.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl02.Appearance.Options.UseFont = True
        Me.LabelControl02.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl02.Location = New System.Drawing.Point(12, 81)
        Me.LabelControl02.Name = CallerVerifier.GetString2(-1144102443)
        Me.LabelControl02.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl02.TabIndex = 79
        Me.LabelControl02.Text = CallerVerifier.GetString2(-1144234129)
        Me.LookUpEdit03.Location = New System.Drawing.Point(141, 52)
        Me.LookUpEdit03.MenuManager = Me.BarManager
        Me.LookUpEdit03.Name = CallerVerifier.GetString2(-1144234168)
        Me.LookUpEdit03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit03.Properties.DropDownRows = 10
        Me.LookUpEdit03.Properties.NullText = ""
        Me.LookUpEdit03.Size = New System.Drawing.Size(228, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1144234158)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LookUpEdit03.SuperTip = SuperToolTip1
        Me.LookUpEdit03.TabIndex = 78
        Me.LabelControl03.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl03.Appearance.Options.UseFont = True
        Me.LabelControl03.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl03.Location = New System.Drawing.Point(12, 55)
        Me.LabelControl03.Name = CallerVerifier.GetString2(-1144250186)
        Me.LabelControl03.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl03.TabIndex = 77
        Me.LabelControl03.Text = CallerVerifier.GetString2(-1144250215)
        Me.LookUpEdit04.Location = New System.Drawing.Point(141, 26)
        Me.LookUpEdit04.MenuManager = Me.BarManager
        Me.LookUpEdit04.Name = CallerVerifier.GetString2(-1144250294)
        Me.LookUpEdit04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit04.Properties.DropDownRows = 10
        Me.LookUpEdit04.Properties.NullText = ""
        Me.LookUpEdit04.Size = New System.Drawing.Size(228, 20)
        Me.LookUpEdit04.TabIndex = 76
        Me.LabelControl04.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl04.Appearance.Options.UseFont = True
        Me.LabelControl04.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl04.Location = New System.Drawing.Point(12, 29)
        Me.LabelControl04.Name = CallerVerifier.GetString2(-1144250334)
        Me.LabelControl04.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl04.TabIndex = 75
        Me.LabelControl04.Text = CallerVerifier.GetString2(-1144250315)
        Me.Group01.Controls.Add(Me.CheckEdit11)
        Me.Group01.Controls.Add(Me.CheckEdit18)
        Me.Group01.Controls.Add(Me.CheckEdit19)
        Me.Group01.Controls.Add(Me.CheckEdit20)
        Me.Group01.Controls.Add(Me.CheckEdit21)
        Me.Group01.Controls.Add(Me.CheckEdit12)
        Me.Group01.Controls.Add(Me.CheckEdit13)
        Me.Group01.Controls.Add(Me.CheckEdit14)
        Me.Group01.Controls.Add(Me.CheckEdit15)
        Me.Group01.Controls.Add(Me.CheckEdit16)
        Me.Group01.Controls.Add(Me.CheckEdit17)
        Me.Group01.Controls.Add(Me.CheckEdit02)
        Me.Group01.Controls.Add(Me.CheckEdit03)
        Me.Group01.Controls.Add(Me.CheckEdit04)
        Me.Group01.Controls.Add(Me.CheckEdit05)
        Me.Group01.Controls.Add(Me.CheckEdit06)
        Me.Group01.Controls.Add(Me.CheckEdit07)
        Me.Group01.Controls.Add(Me.CheckEdit08)
        Me.Group01.Controls.Add(Me.CheckEdit09)
        Me.Group01.Controls.Add(Me.CheckEdit10)
        Me.Group01.Controls.Add(Me.CheckEdit01)
        Me.Group01.Location = New System.Drawing.Point(3, 4)
        Me.Group01.Name = CallerVerifier.GetString2(-1143189459)
        Me.Group01.Size = New System.Drawing.Size(382, 303)
        Me.Group01.TabIndex = 284
        Me.Group01.Text = CallerVerifier.GetString2(-1143112011)
        Me.CheckEdit11.Location = New System.Drawing.Point(8, 274)
        Me.CheckEdit11.Name = CallerVerifier.GetString2(-1143112108)
        Me.CheckEdit11.Properties.Caption = CallerVerifier.GetString2(-1144234542)
        Me.CheckEdit11.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit11.TabIndex = 303
        Me.CheckEdit18.Location = New System.Drawing.Point(159, 224)
        Me.CheckEdit18.Name = CallerVerifier.GetString2(-1143112155)
        Me.CheckEdit18.Properties.Caption = CallerVerifier.GetString2(-1144250215)
        Me.CheckEdit18.Size = New System.Drawing.Size(187, 20)
        Me.CheckEdit18.TabIndex = 302
        Me.CheckEdit19.Location = New System.Drawing.Point(8, 174)
        Me.CheckEdit19.Name = CallerVerifier.GetString2(-1143112180)
        Me.CheckEdit19.Properties.Caption = CallerVerifier.GetString2(-1144234129)
        Me.CheckEdit19.Size = New System.Drawing.Size(129, 20)
        Me.CheckEdit19.TabIndex = 301
        Me.CheckEdit20.Location = New System.Drawing.Point(159, 199)
        Me.CheckEdit20.Name = CallerVerifier.GetString2(-1143111701)
        Me.CheckEdit20.Properties.Caption = CallerVerifier.GetString2(-1144234034)
        Me.CheckEdit20.Size = New System.Drawing.Size(187, 20)
        Me.CheckEdit20.TabIndex = 300
        Me.CheckEdit21.Location = New System.Drawing.Point(159, 174)
        Me.CheckEdit21.Name = CallerVerifier.GetString2(-1143111694)
        Me.CheckEdit21.Properties.Caption = CallerVerifier.GetString2(-1143111718)
        Me.CheckEdit21.Size = New System.Drawing.Size(187, 20)
        Me.CheckEdit21.TabIndex = 299
        Me.CheckEdit12.Location = New System.Drawing.Point(159, 149)
        Me.CheckEdit12.Name = CallerVerifier.GetString2(-1143111807)
        Me.CheckEdit12.Properties.Caption = CallerVerifier.GetString2(-1144235299)
        Me.CheckEdit12.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit12.TabIndex = 298
        Me.CheckEdit13.Location = New System.Drawing.Point(159, 124)
        Me.CheckEdit13.Name = CallerVerifier.GetString2(-1143111791)
        Me.CheckEdit13.Properties.Caption = CallerVerifier.GetString2(-1143111828)
        Me.CheckEdit13.Size = New System.Drawing.Size(212, 20)
        Me.CheckEdit13.TabIndex = 297
        Me.CheckEdit14.Location = New System.Drawing.Point(159, 99)
        Me.CheckEdit14.Name = CallerVerifier.GetString2(-1143111897)
        Me.CheckEdit14.Properties.Caption = CallerVerifier.GetString2(-1144235225)
        Me.CheckEdit14.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit14.TabIndex = 296
        Me.CheckEdit15.Location = New System.Drawing.Point(159, 74)
        Me.CheckEdit15.Name = CallerVerifier.GetString2(-1143111887)
        Me.CheckEdit15.Properties.Caption = CallerVerifier.GetString2(-1143111924)
        Me.CheckEdit15.Size = New System.Drawing.Size(203, 20)
        Me.CheckEdit15.TabIndex = 295
        Me.CheckEdit16.Location = New System.Drawing.Point(159, 49)
        Me.CheckEdit16.Name = CallerVerifier.GetString2(-1143127838)
        Me.CheckEdit16.Properties.Caption = CallerVerifier.GetString2(-1143127811)
        Me.CheckEdit16.Size = New System.Drawing.Size(203, 20)
        Me.CheckEdit16.TabIndex = 294
        Me.CheckEdit17.Location = New System.Drawing.Point(159, 24)
        Me.CheckEdit17.Name = CallerVerifier.GetString2(-1143127844)
        Me.CheckEdit17.Properties.Caption = CallerVerifier.GetString2(-1143127889)
        Me.CheckEdit17.Size = New System.Drawing.Size(212, 20)
        Me.CheckEdit17.TabIndex = 293
        Me.CheckEdit02.Location = New System.Drawing.Point(8, 249)
        Me.CheckEdit02.Name = CallerVerifier.GetString2(-1143127964)
        Me.CheckEdit02.Properties.Caption = CallerVerifier.GetString2(-1144234822)
        Me.CheckEdit02.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit02.TabIndex = 292
        Me.CheckEdit03.Location = New System.Drawing.Point(8, 224)
        Me.CheckEdit03.Name = CallerVerifier.GetString2(-1143127948)
        Me.CheckEdit03.Properties.Caption = CallerVerifier.GetString2(-1144234902)
        Me.CheckEdit03.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit03.TabIndex = 291
        Me.CheckEdit04.Location = New System.Drawing.Point(8, 199)
        Me.CheckEdit04.Name = CallerVerifier.GetString2(-1143127995)
        Me.CheckEdit04.Properties.Caption = CallerVerifier.GetString2(-1144234915)
        Me.CheckEdit04.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit04.TabIndex = 290
        Me.CheckEdit05.Location = New System.Drawing.Point(8, 149)
        Me.CheckEdit05.Name = CallerVerifier.GetString2(-1143127979)
        Me.CheckEdit05.Properties.Caption = CallerVerifier.GetString2(-1144234449)
        Me.CheckEdit05.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit05.TabIndex = 289
        Me.CheckEdit06.Location = New System.Drawing.Point(159, 249)
        Me.CheckEdit06.Name = CallerVerifier.GetString2(-1143128004)
        Me.CheckEdit06.Properties.Caption = CallerVerifier.GetString2(-1143159274)
        Me.CheckEdit06.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit06.TabIndex = 288
        Me.CheckEdit07.Location = New System.Drawing.Point(8, 124)
        Me.CheckEdit07.Name = CallerVerifier.GetString2(-1143128064)
        Me.CheckEdit07.Properties.Caption = CallerVerifier.GetString2(-1144234784)
        Me.CheckEdit07.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit07.TabIndex = 287
        Me.CheckEdit08.Location = New System.Drawing.Point(8, 99)
        Me.CheckEdit08.Name = CallerVerifier.GetString2(-1143128042)
        Me.CheckEdit08.Properties.Caption = CallerVerifier.GetString2(-1144250315)
        Me.CheckEdit08.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit08.TabIndex = 286
        Me.CheckEdit09.Location = New System.Drawing.Point(8, 74)
        Me.CheckEdit09.Name = CallerVerifier.GetString2(-1143127560)
        Me.CheckEdit09.Properties.Caption = CallerVerifier.GetString2(-1144234632)
        Me.CheckEdit09.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit09.TabIndex = 285
        Me.CheckEdit10.Location = New System.Drawing.Point(8, 49)
        Me.CheckEdit10.Name = CallerVerifier.GetString2(-1143127602)
        Me.CheckEdit10.Properties.Caption = CallerVerifier.GetString2(-1143127588)
        Me.CheckEdit10.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit10.TabIndex = 284
        Me.CheckEdit01.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit01.Name = CallerVerifier.GetString2(-1143127665)
        Me.CheckEdit01.Properties.Caption = CallerVerifier.GetString2(-1144235007)
        Me.CheckEdit01.Size = New System.Drawing.Size(145, 20)
        Me.CheckEdit01.TabIndex = 283
        Me.TabPage02.Controls.Add(Me.Group06)
        Me.TabPage02.Controls.Add(Me.Group05)
        Me.TabPage02.Controls.Add(Me.Group04)
        Me.TabPage02.ImageOptions.Image = ImageResources.TabPageImage02
        Me.TabPage02.Name = CallerVerifier.GetString2(-1143127650)
        Me.TabPage02.Size = New System.Drawing.Size(806, 423)
        Me.TabPage02.Text = CallerVerifier.GetString2(-1143127699)
        Me.Group06.Controls.Add(Me.DebugCheck)
        Me.Group06.Controls.Add(Me.TextEdit07)
        Me.Group06.Controls.Add(Me.LabelControl12)
        Me.Group06.Location = New System.Drawing.Point(3, 291)
        Me.Group06.Name = CallerVerifier.GetString2(-1144223354)
        Me.Group06.Size = New System.Drawing.Size(429, 127)
        Me.Group06.TabIndex = 589
        Me.Group06.Text = CallerVerifier.GetString2(-1143127693)
        Me.DebugCheck.Location = New System.Drawing.Point(131, 78)
        Me.DebugCheck.Name = CallerVerifier.GetString2(-1143127718)
        Me.DebugCheck.Properties.Caption = CallerVerifier.GetString2(-1143127764)
        Me.DebugCheck.Size = New System.Drawing.Size(145, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143127789)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DebugCheck.SuperTip = SuperToolTip2
        Me.DebugCheck.TabIndex = 592
        Me.TextEdit07.EditValue = CallerVerifier.GetString2(-1143127540)
        Me.TextEdit07.Location = New System.Drawing.Point(129, 52)
        Me.TextEdit07.MenuManager = Me.BarManager
        Me.TextEdit07.Name = CallerVerifier.GetString2(-1143127065)
        Me.TextEdit07.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit07.Size = New System.Drawing.Size(292, 20)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143127093)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.TextEdit07.SuperTip = SuperToolTip3
        Me.TextEdit07.TabIndex = 590
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(11, 55)
        Me.LabelControl12.Name = CallerVerifier.GetString2(-1144226502)
        Me.LabelControl12.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl12.TabIndex = 591
        Me.LabelControl12.Text = CallerVerifier.GetString2(-1143127540)
        Me.Group05.Controls.Add(Me.CancelButton)
        Me.Group05.Controls.Add(Me.TextEdit06)
        Me.Group05.Controls.Add(Me.LabelControl11)
        Me.Group05.Controls.Add(Me.CheckEdit22)
        Me.Group05.Controls.Add(Me.TextEdit05)
        Me.Group05.Controls.Add(Me.LabelControl10)
        Me.Group05.Location = New System.Drawing.Point(3, 179)
        Me.Group05.Name = CallerVerifier.GetString2(-1143127275)
        Me.Group05.Size = New System.Drawing.Size(523, 106)
        Me.Group05.TabIndex = 588
        Me.Group05.Text = CallerVerifier.GetString2(-1143188811)
        Me.CancelButton.Location = New System.Drawing.Point(319, 24)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.CancelButton.Size = New System.Drawing.Size(82, 23)
        Me.CancelButton.TabIndex = 590
        Me.CancelButton.Text = CallerVerifier.GetString2(-1143153268)
        Me.TextEdit06.Location = New System.Drawing.Point(131, 52)
        Me.TextEdit06.MenuManager = Me.BarManager
        Me.TextEdit06.Name = CallerVerifier.GetString2(-1143126789)
        Me.TextEdit06.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit06.Size = New System.Drawing.Size(387, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.TextEdit06.SuperTip = SuperToolTip4
        Me.TextEdit06.TabIndex = 588
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(13, 55)
        Me.LabelControl11.Name = CallerVerifier.GetString2(-1144233310)
        Me.LabelControl11.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl11.TabIndex = 589
        Me.LabelControl11.Text = CallerVerifier.GetString2(-1143126823)
        Me.CheckEdit22.Location = New System.Drawing.Point(131, 26)
        Me.CheckEdit22.Name = CallerVerifier.GetString2(-1143126852)
        Me.CheckEdit22.Properties.Caption = CallerVerifier.GetString2(-1143126887)
        Me.CheckEdit22.Size = New System.Drawing.Size(136, 20)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1143126926)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CheckEdit22.SuperTip = SuperToolTip5
        Me.CheckEdit22.TabIndex = 587
        Me.TextEdit05.Location = New System.Drawing.Point(131, 78)
        Me.TextEdit05.MenuManager = Me.BarManager
        Me.TextEdit05.Name = CallerVerifier.GetString2(-1143126711)
        Me.TextEdit05.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit05.Size = New System.Drawing.Size(387, 20)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.TextEdit05.SuperTip = SuperToolTip6
        Me.TextEdit05.TabIndex = 303
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(13, 81)
        Me.LabelControl10.Name = CallerVerifier.GetString2(-1144236224)
        Me.LabelControl10.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl10.TabIndex = 304
        Me.LabelControl10.Text = CallerVerifier.GetString2(-1143126692)
        Me.Group04.Controls.Add(Me.NoteLabel)
        Me.Group04.Controls.Add(Me.TimeoutSpin)
        Me.Group04.Controls.Add(Me.SimpleButton09)
        Me.Group04.Controls.Add(Me.LabelControl07)
        Me.Group04.Controls.Add(Me.TextEdit02)
        Me.Group04.Controls.Add(Me.LabelControl08)
        Me.Group04.Controls.Add(Me.TextEdit03)
        Me.Group04.Controls.Add(Me.LabelControl09)
        Me.Group04.Controls.Add(Me.TextEdit04)
        Me.Group04.Location = New System.Drawing.Point(3, 3)
        Me.Group04.Name = CallerVerifier.GetString2(-1144249046)
        Me.Group04.Size = New System.Drawing.Size(429, 170)
        Me.Group04.TabIndex = 0
        Me.Group04.Text = CallerVerifier.GetString2(-1143126729)
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Location = New System.Drawing.Point(80, 138)
        Me.NoteLabel.Name = CallerVerifier.GetString2(-1144204740)
        Me.NoteLabel.Size = New System.Drawing.Size(112, 13)
        Me.NoteLabel.TabIndex = 303
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1143126766)
        Me.TimeoutSpin.EditValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TimeoutSpin.Location = New System.Drawing.Point(225, 135)
        Me.TimeoutSpin.MenuManager = Me.BarManager
        Me.TimeoutSpin.Name = CallerVerifier.GetString2(-1143126333)
        Me.TimeoutSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeoutSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.TimeoutSpin.Size = New System.Drawing.Size(58, 20)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1143126313)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.TimeoutSpin.SuperTip = SuperToolTip7
        Me.TimeoutSpin.TabIndex = 304
        Me.SimpleButton09.ImageOptions.Image = ImageResources.GetBitmap1215
        Me.SimpleButton09.Location = New System.Drawing.Point(80, 104)
        Me.SimpleButton09.Name = CallerVerifier.GetString2(-1144326547)
        Me.SimpleButton09.Size = New System.Drawing.Size(130, 25)
        Me.SimpleButton09.TabIndex = 302
        Me.SimpleButton09.Text = CallerVerifier.GetString2(-1144326591)
        Me.LabelControl07.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl07.Appearance.Options.UseForeColor = True
        Me.LabelControl07.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl07.Location = New System.Drawing.Point(13, 81)
        Me.LabelControl07.Name = CallerVerifier.GetString2(-1144102543)
        Me.LabelControl07.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl07.TabIndex = 301
        Me.LabelControl07.Text = CallerVerifier.GetString2(-1143126452)
        Me.TextEdit02.Location = New System.Drawing.Point(80, 78)
        Me.TextEdit02.MenuManager = Me.BarManager
        Me.TextEdit02.Name = CallerVerifier.GetString2(-1143154151)
        Me.TextEdit02.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit02.Properties.PasswordChar = "*"c
        Me.TextEdit02.Size = New System.Drawing.Size(341, 20)
        Me.TextEdit02.TabIndex = 300
        Me.LabelControl08.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl08.Appearance.Options.UseForeColor = True
        Me.LabelControl08.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl08.Location = New System.Drawing.Point(13, 55)
        Me.LabelControl08.Name = CallerVerifier.GetString2(-1144226547)
        Me.LabelControl08.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl08.TabIndex = 299
        Me.LabelControl08.Text = CallerVerifier.GetString2(-1143126433)
        Me.TextEdit03.Location = New System.Drawing.Point(80, 52)
        Me.TextEdit03.MenuManager = Me.BarManager
        Me.TextEdit03.Name = CallerVerifier.GetString2(-1143154161)
        Me.TextEdit03.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit03.Size = New System.Drawing.Size(341, 20)
        Me.TextEdit03.TabIndex = 298
        Me.LabelControl09.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl09.Appearance.Options.UseForeColor = True
        Me.LabelControl09.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl09.Location = New System.Drawing.Point(13, 29)
        Me.LabelControl09.Name = CallerVerifier.GetString2(-1144226722)
        Me.LabelControl09.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl09.TabIndex = 297
        Me.LabelControl09.Text = CallerVerifier.GetString2(-1143126443)
        Me.TextEdit04.Location = New System.Drawing.Point(80, 26)
        Me.TextEdit04.MenuManager = Me.BarManager
        Me.TextEdit04.Name = CallerVerifier.GetString2(-1143154089)
        Me.TextEdit04.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit04.Size = New System.Drawing.Size(341, 20)
        Me.TextEdit04.TabIndex = 296
        Me.TabPage03.Controls.Add(Me.OptionsGroup)
        Me.TabPage03.Controls.Add(Me.ConnectionGroup)
        Me.TabPage03.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143126493)), System.Drawing.Image)
        Me.TabPage03.Name = CallerVerifier.GetString2(-1143126522)
        Me.TabPage03.Size = New System.Drawing.Size(806, 423)
        Me.TabPage03.Text = CallerVerifier.GetString2(-1143156886)
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Controls.Add(Me.ServerText)
        Me.OptionsGroup.Controls.Add(Me.PathLabel)
        Me.OptionsGroup.Controls.Add(Me.ThemeChoice)
        Me.OptionsGroup.Controls.Add(Me.TimeoutText)
        Me.OptionsGroup.Controls.Add(Me.TimeoutLabel)
        Me.OptionsGroup.Controls.Add(Me.ConfirmButton)
        Me.OptionsGroup.Controls.Add(Me.UserLabel)
        Me.OptionsGroup.Controls.Add(Me.UserText)
        Me.OptionsGroup.Controls.Add(Me.PasswordLabel)
        Me.OptionsGroup.Controls.Add(Me.PasswordText)
        Me.OptionsGroup.Controls.Add(Me.PortLabel)
        Me.OptionsGroup.Controls.Add(Me.PortText)
        Me.OptionsGroup.Controls.Add(Me.DatabaseLabel)
        Me.OptionsGroup.Controls.Add(Me.DatabaseText)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 3)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.OptionsGroup.Size = New System.Drawing.Size(408, 188)
        Me.OptionsGroup.TabIndex = 296
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1143126508)
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(10, 105)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.TitleLabel.Size = New System.Drawing.Size(57, 13)
        Me.TitleLabel.TabIndex = 591
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1143126087)
        Me.ServerText.Location = New System.Drawing.Point(77, 102)
        Me.ServerText.MenuManager = Me.BarManager
        Me.ServerText.Name = CallerVerifier.GetString2(-1143126136)
        Me.ServerText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ServerText.Size = New System.Drawing.Size(269, 20)
        Me.ServerText.TabIndex = 590
        Me.PathLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PathLabel.Appearance.Options.UseForeColor = True
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(10, 27)
        Me.PathLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.PathLabel.Size = New System.Drawing.Size(39, 13)
        Me.PathLabel.TabIndex = 589
        Me.PathLabel.Text = CallerVerifier.GetString2(-1143126123)
        Me.ThemeChoice.Location = New System.Drawing.Point(77, 24)
        Me.ThemeChoice.MenuManager = Me.BarManager
        Me.ThemeChoice.Name = CallerVerifier.GetString2(-1143126170)
        Me.ThemeChoice.Properties.BestFitRowCount = 100
        Me.ThemeChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeChoice.Properties.DropDownRows = 10
        Me.ThemeChoice.Properties.NullText = ""
        Me.ThemeChoice.Properties.ValidateOnEnterKey = True
        Me.ThemeChoice.Size = New System.Drawing.Size(60, 20)
        Me.ThemeChoice.TabIndex = 588
        Me.TimeoutText.Location = New System.Drawing.Point(287, 76)
        Me.TimeoutText.MenuManager = Me.BarManager
        Me.TimeoutText.Name = CallerVerifier.GetString2(-1143126195)
        Me.TimeoutText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TimeoutText.Size = New System.Drawing.Size(59, 20)
        Me.TimeoutText.TabIndex = 302
        Me.TimeoutLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TimeoutLabel.Appearance.Options.UseForeColor = True
        Me.TimeoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeoutLabel.Location = New System.Drawing.Point(239, 79)
        Me.TimeoutLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.TimeoutLabel.Size = New System.Drawing.Size(20, 13)
        Me.TimeoutLabel.TabIndex = 301
        Me.TimeoutLabel.Text = CallerVerifier.GetString2(-1143126192)
        Me.ConfirmButton.ImageOptions.Image = ImageResources.GetBitmap1215
        Me.ConfirmButton.Location = New System.Drawing.Point(77, 154)
        Me.ConfirmButton.Name = CallerVerifier.GetString2(-1143153248)
        Me.ConfirmButton.Size = New System.Drawing.Size(130, 25)
        Me.ConfirmButton.TabIndex = 300
        Me.ConfirmButton.Text = CallerVerifier.GetString2(-1144326591)
        Me.UserLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.UserLabel.Appearance.Options.UseForeColor = True
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UserLabel.Location = New System.Drawing.Point(10, 131)
        Me.UserLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.UserLabel.Size = New System.Drawing.Size(42, 13)
        Me.UserLabel.TabIndex = 299
        Me.UserLabel.Text = CallerVerifier.GetString2(-1143126227)
        Me.UserText.Location = New System.Drawing.Point(77, 128)
        Me.UserText.MenuManager = Me.BarManager
        Me.UserText.Name = CallerVerifier.GetString2(-1143126224)
        Me.UserText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UserText.Size = New System.Drawing.Size(269, 20)
        Me.UserText.TabIndex = 298
        Me.PasswordLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PasswordLabel.Appearance.Options.UseForeColor = True
        Me.PasswordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PasswordLabel.Location = New System.Drawing.Point(10, 79)
        Me.PasswordLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.PasswordLabel.Size = New System.Drawing.Size(46, 13)
        Me.PasswordLabel.TabIndex = 297
        Me.PasswordLabel.Text = CallerVerifier.GetString2(-1144134847)
        Me.PasswordText.Location = New System.Drawing.Point(77, 76)
        Me.PasswordText.MenuManager = Me.BarManager
        Me.PasswordText.Name = CallerVerifier.GetString2(-1143126247)
        Me.PasswordText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PasswordText.Properties.PasswordChar = "*"c
        Me.PasswordText.Size = New System.Drawing.Size(118, 20)
        Me.PasswordText.TabIndex = 296
        Me.PortLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PortLabel.Appearance.Options.UseForeColor = True
        Me.PortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PortLabel.Location = New System.Drawing.Point(10, 53)
        Me.PortLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.PortLabel.Size = New System.Drawing.Size(48, 13)
        Me.PortLabel.TabIndex = 295
        Me.PortLabel.Text = CallerVerifier.GetString2(-1144134800)
        Me.PortText.Location = New System.Drawing.Point(77, 50)
        Me.PortText.MenuManager = Me.BarManager
        Me.PortText.Name = CallerVerifier.GetString2(-1143125792)
        Me.PortText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PortText.Size = New System.Drawing.Size(182, 20)
        Me.PortText.TabIndex = 294
        Me.DatabaseLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DatabaseLabel.Appearance.Options.UseForeColor = True
        Me.DatabaseLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DatabaseLabel.Location = New System.Drawing.Point(143, 27)
        Me.DatabaseLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.DatabaseLabel.Size = New System.Drawing.Size(22, 13)
        Me.DatabaseLabel.TabIndex = 293
        Me.DatabaseLabel.Text = CallerVerifier.GetString2(-1143125809)
        Me.DatabaseText.Location = New System.Drawing.Point(171, 24)
        Me.DatabaseText.MenuManager = Me.BarManager
        Me.DatabaseText.Name = CallerVerifier.GetString2(-1143125820)
        Me.DatabaseText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DatabaseText.Size = New System.Drawing.Size(175, 20)
        Me.DatabaseText.TabIndex = 291
        Me.ConnectionGroup.Controls.Add(Me.HostLabel)
        Me.ConnectionGroup.Controls.Add(Me.PrefixLabel)
        Me.ConnectionGroup.Controls.Add(Me.RetryCountSpin)
        Me.ConnectionGroup.Controls.Add(Me.RetryLabel)
        Me.ConnectionGroup.Controls.Add(Me.EncodingChoice)
        Me.ConnectionGroup.Controls.Add(Me.AutoStartCheck)
        Me.ConnectionGroup.Controls.Add(Me.GeneralOptionCheck)
        Me.ConnectionGroup.Controls.Add(Me.TrayIconCheck)
        Me.ConnectionGroup.Controls.Add(Me.LogCheck)
        Me.ConnectionGroup.Controls.Add(Me.UpdateCheck)
        Me.ConnectionGroup.Location = New System.Drawing.Point(3, 197)
        Me.ConnectionGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.ConnectionGroup.Size = New System.Drawing.Size(408, 220)
        Me.ConnectionGroup.TabIndex = 295
        Me.ConnectionGroup.Text = CallerVerifier.GetString2(-1143125841)
        Me.HostLabel.AutoSize = True
        Me.HostLabel.Location = New System.Drawing.Point(257, 190)
        Me.HostLabel.Name = CallerVerifier.GetString2(-1144289194)
        Me.HostLabel.Size = New System.Drawing.Size(75, 13)
        Me.HostLabel.TabIndex = 591
        Me.HostLabel.Text = CallerVerifier.GetString2(-1143125858)
        Me.PrefixLabel.AutoSize = True
        Me.PrefixLabel.Location = New System.Drawing.Point(18, 190)
        Me.PrefixLabel.Name = CallerVerifier.GetString2(-1143125889)
        Me.PrefixLabel.Size = New System.Drawing.Size(169, 13)
        Me.PrefixLabel.TabIndex = 589
        Me.PrefixLabel.Text = CallerVerifier.GetString2(-1143125943)
        Me.RetryCountSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.RetryCountSpin.Location = New System.Drawing.Point(193, 187)
        Me.RetryCountSpin.MenuManager = Me.BarManager
        Me.RetryCountSpin.Name = CallerVerifier.GetString2(-1143126008)
        Me.RetryCountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RetryCountSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.RetryCountSpin.Size = New System.Drawing.Size(58, 20)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1143125531)
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1143125692)
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        Me.RetryCountSpin.SuperTip = SuperToolTip8
        Me.RetryCountSpin.TabIndex = 590
        Me.RetryLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.RetryLabel.Appearance.Options.UseForeColor = True
        Me.RetryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RetryLabel.Location = New System.Drawing.Point(21, 83)
        Me.RetryLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.RetryLabel.Size = New System.Drawing.Size(114, 13)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144326359))
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.RetryLabel.SuperTip = SuperToolTip9
        Me.RetryLabel.TabIndex = 588
        Me.RetryLabel.Text = CallerVerifier.GetString2(-1143125269)
        Me.EncodingChoice.Location = New System.Drawing.Point(157, 80)
        Me.EncodingChoice.MenuManager = Me.BarManager
        Me.EncodingChoice.Name = CallerVerifier.GetString2(-1143125288)
        Me.EncodingChoice.Properties.BestFitRowCount = 100
        Me.EncodingChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EncodingChoice.Properties.DropDownRows = 10
        Me.EncodingChoice.Properties.NullText = ""
        Me.EncodingChoice.Properties.ValidateOnEnterKey = True
        Me.EncodingChoice.Size = New System.Drawing.Size(225, 20)
        Me.EncodingChoice.TabIndex = 587
        Me.AutoStartCheck.EditValue = True
        Me.AutoStartCheck.Location = New System.Drawing.Point(17, 156)
        Me.AutoStartCheck.Name = CallerVerifier.GetString2(-1143125339)
        Me.AutoStartCheck.Properties.Caption = CallerVerifier.GetString2(-1143125372)
        Me.AutoStartCheck.Size = New System.Drawing.Size(382, 20)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = CallerVerifier.GetString2(-1143125435)
        ToolTipItem11.Text = CallerVerifier.GetString2(-1143125219)
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip10.Items.Add(ToolTipItem11)
        Me.AutoStartCheck.SuperTip = SuperToolTip10
        Me.AutoStartCheck.TabIndex = 586
        Me.GeneralOptionCheck.EditValue = True
        Me.GeneralOptionCheck.Location = New System.Drawing.Point(17, 56)
        Me.GeneralOptionCheck.Name = CallerVerifier.GetString2(-1143124780)
        Me.GeneralOptionCheck.Properties.Caption = CallerVerifier.GetString2(-1143124862)
        Me.GeneralOptionCheck.Size = New System.Drawing.Size(382, 20)
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = resources.GetString(CallerVerifier.GetString2(-1144060682))
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1143124979)
        SuperToolTip11.Items.Add(ToolTipTitleItem12)
        SuperToolTip11.Items.Add(ToolTipItem12)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip11.Items.Add(ToolTipTitleItem13)
        Me.GeneralOptionCheck.SuperTip = SuperToolTip11
        Me.GeneralOptionCheck.TabIndex = 585
        Me.TrayIconCheck.EditValue = True
        Me.TrayIconCheck.Location = New System.Drawing.Point(17, 31)
        Me.TrayIconCheck.Name = CallerVerifier.GetString2(-1144252680)
        Me.TrayIconCheck.Properties.Caption = CallerVerifier.GetString2(-1143124572)
        Me.TrayIconCheck.Size = New System.Drawing.Size(382, 20)
        ToolTipTitleItem14.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = CallerVerifier.GetString2(-1143124673)
        SuperToolTip12.Items.Add(ToolTipTitleItem14)
        SuperToolTip12.Items.Add(ToolTipItem13)
        Me.TrayIconCheck.SuperTip = SuperToolTip12
        Me.TrayIconCheck.TabIndex = 584
        Me.LogCheck.Location = New System.Drawing.Point(17, 131)
        Me.LogCheck.Name = CallerVerifier.GetString2(-1144289295)
        Me.LogCheck.Properties.Caption = CallerVerifier.GetString2(-1143124476)
        Me.LogCheck.Size = New System.Drawing.Size(382, 20)
        ToolTipTitleItem15.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = resources.GetString(CallerVerifier.GetString2(-1144673378))
        SuperToolTip13.Items.Add(ToolTipTitleItem15)
        SuperToolTip13.Items.Add(ToolTipItem14)
        Me.LogCheck.SuperTip = SuperToolTip13
        Me.LogCheck.TabIndex = 583
        Me.UpdateCheck.EditValue = True
        Me.UpdateCheck.Location = New System.Drawing.Point(17, 106)
        Me.UpdateCheck.Name = CallerVerifier.GetString2(-1143124051)
        Me.UpdateCheck.Properties.Caption = CallerVerifier.GetString2(-1143124090)
        Me.UpdateCheck.Size = New System.Drawing.Size(382, 20)
        ToolTipTitleItem16.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = CallerVerifier.GetString2(-1143124195)
        SuperToolTip14.Items.Add(ToolTipTitleItem16)
        SuperToolTip14.Items.Add(ToolTipItem15)
        Me.UpdateCheck.SuperTip = SuperToolTip14
        Me.UpdateCheck.TabIndex = 582
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 518)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.DockControl03)
        Me.Controls.Add(Me.DockControl04)
        Me.Controls.Add(Me.DockControl02)
        Me.Controls.Add(Me.DockControl01)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143123537)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143172880)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143123577)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage01.ResumeLayout(False)
        CType(Me.Group03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group03.ResumeLayout(False)
        Me.Group03.PerformLayout()
        CType(Me.TextEdit01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group02.ResumeLayout(False)
        Me.Group02.PerformLayout()
        CType(Me.LookUpEdit05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group01.ResumeLayout(False)
        CType(Me.CheckEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage02.ResumeLayout(False)
        CType(Me.Group06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group06.ResumeLayout(False)
        Me.Group06.PerformLayout()
        CType(Me.DebugCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group05.ResumeLayout(False)
        Me.Group05.PerformLayout()
        CType(Me.TextEdit06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group04.ResumeLayout(False)
        Me.Group04.PerformLayout()
        CType(Me.TimeoutSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage03.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConnectionGroup.ResumeLayout(False)
        Me.ConnectionGroup.PerformLayout()
        CType(Me.RetryCountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EncodingChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoStartCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrayIconCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpdateCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
