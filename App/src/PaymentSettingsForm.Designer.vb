Partial Public NotInheritable Class PaymentSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim superToolTip1 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip2 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem2 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem2 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem3 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem4 As New DevExpress.Utils.ToolTipItem()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(PaymentSettingsForm))
        Dim superToolTip5 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem5 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip6 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem6 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip7 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem7 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip8 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem8 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip9 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem9 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem9 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip10 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem10 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem10 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip11 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem11 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem11 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip12 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem12 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem12 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip13 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem13 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem13 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip14 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem14 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem14 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip15 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem15 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem15 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip16 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem16 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem16 As New DevExpress.Utils.ToolTipItem()
        Dim superToolTip17 As New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem17 As New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem17 As New DevExpress.Utils.ToolTipItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.BehaviorManager = New DevExpress.Utils.Behaviors.BehaviorManager(Me._components)
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit33 = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit()
        LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit35 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit36 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit37 = New DevExpress.XtraEditors.TextEdit()
        LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit38 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit39 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit41 = New DevExpress.XtraEditors.TextEdit()
        LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit42 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit4 = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit43 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit44 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.TextEdit35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.TextEdit36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.TextEdit40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit41.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit42.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.SpinEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit45.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
        Me.BarManager.DockControls.Add(Me.BarDockControl1)
        Me.BarManager.DockControls.Add(Me.BarDockControl2)
        Me.BarManager.DockControls.Add(Me.BarDockControl3)
        Me.BarManager.DockControls.Add(Me.BarDockControl4)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager.MainMenu = Me.Bar2
        Me.BarManager.MaxItemId = 6
        Me.BarManager.StatusBar = Me.Bar3
        Me.Bar1.BarName = CallerVerifier.GetString2(-1144329550)
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = CallerVerifier.GetString2(-1144329550)
        Me.Bar1.Visible = False
        Me.Bar2.BarName = CallerVerifier.GetString2(-1144025303)
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = CallerVerifier.GetString2(-1144025303)
        Me.Bar3.BarName = CallerVerifier.GetString2(-1144024158)
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = CallerVerifier.GetString2(-1144024158)
        Me.BarButtonItem1.Caption = CallerVerifier.GetString2(-1144025067)
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.BarButtonItem1.Name = CallerVerifier.GetString2(-1144205561)
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItem2.Caption = CallerVerifier.GetString2(-1144011280)
        Me.BarButtonItem2.Id = 5
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.BarButtonItem2.Name = CallerVerifier.GetString2(-1144205077)
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager
        Me.BarDockControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl1.Size = New System.Drawing.Size(643, 41)
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 430)
        Me.BarDockControl2.Manager = Me.BarManager
        Me.BarDockControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl2.Size = New System.Drawing.Size(643, 32)
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 41)
        Me.BarDockControl3.Manager = Me.BarManager
        Me.BarDockControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 389)
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(643, 41)
        Me.BarDockControl4.Manager = Me.BarManager
        Me.BarDockControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 389)
        Me.OpenFileDialog.RestoreDirectory = True
        Me.XtraTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl.Location = New System.Drawing.Point(0, 41)
        Me.XtraTabControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl.Size = New System.Drawing.Size(643, 389)
        Me.XtraTabControl.TabIndex = 4
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6, Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabPage3.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage3.Name = CallerVerifier.GetString2(-1142035388)
        Me.XtraTabPage3.Size = New System.Drawing.Size(641, 359)
        Me.XtraTabPage3.Text = CallerVerifier.GetString2(-1142035416)
        Me.GroupControl2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl2.Controls.Add(Me.TextEdit5)
        Me.GroupControl2.Controls.Add(Me.TextEdit6)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.SimpleButton4)
        Me.GroupControl2.Controls.Add(Me.TextEdit7)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.TextEdit8)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 183)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = CallerVerifier.GetString2(-1142035397)
        Me.GroupControl2.Size = New System.Drawing.Size(631, 134)
        Me.GroupControl2.TabIndex = 576
        Me.GroupControl2.Text = CallerVerifier.GetString2(-1142035452)
        Me.GroupControl2.Visible = False
        Me.TextEdit5.Location = New System.Drawing.Point(167, 96)
        Me.TextEdit5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit5.MenuManager = Me.BarManager
        Me.TextEdit5.Name = CallerVerifier.GetString2(-1142034964)
        Me.TextEdit5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit5.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit5.TabIndex = 23
        Me.TextEdit6.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit6.MenuManager = Me.BarManager
        Me.TextEdit6.Name = CallerVerifier.GetString2(-1142034981)
        Me.TextEdit6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit6.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit6.TabIndex = 19
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(14, 100)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = CallerVerifier.GetString2(-1144248313)
        Me.LabelControl5.Size = New System.Drawing.Size(134, 16)
        Me.LabelControl5.TabIndex = 571
        Me.LabelControl5.Text = CallerVerifier.GetString2(-1142035014)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = CallerVerifier.GetString2(-1144248248)
        Me.LabelControl1.Size = New System.Drawing.Size(141, 16)
        Me.LabelControl1.TabIndex = 566
        Me.LabelControl1.Text = CallerVerifier.GetString2(-1142035095)
        Me.SimpleButton4.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.SimpleButton4.Location = New System.Drawing.Point(562, 32)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton4.Name = CallerVerifier.GetString2(-1142086505)
        Me.SimpleButton4.Size = New System.Drawing.Size(45, 25)
        toolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem1.Text = CallerVerifier.GetString2(-1142035084)
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.SimpleButton4.SuperTip = superToolTip1
        Me.SimpleButton4.TabIndex = 573
        Me.SimpleButton4.ToolTipTitle = CallerVerifier.GetString2(-1142034884)
        Me.TextEdit7.Location = New System.Drawing.Point(372, 96)
        Me.TextEdit7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit7.MenuManager = Me.BarManager
        Me.TextEdit7.Name = CallerVerifier.GetString2(-1142034920)
        Me.TextEdit7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit7.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit7.TabIndex = 25
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(14, 68)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = CallerVerifier.GetString2(-1144056505)
        Me.LabelControl7.Size = New System.Drawing.Size(146, 16)
        Me.LabelControl7.TabIndex = 568
        Me.LabelControl7.Text = CallerVerifier.GetString2(-1142034442)
        Me.TextEdit8.Location = New System.Drawing.Point(167, 64)
        Me.TextEdit8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit8.MenuManager = Me.BarManager
        Me.TextEdit8.Name = CallerVerifier.GetString2(-1142034480)
        Me.TextEdit8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit8.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit8.TabIndex = 21
        Me.GroupControl3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl3.Controls.Add(Me.ComboBoxEdit1)
        Me.GroupControl3.Controls.Add(Me.SimpleButton7)
        Me.GroupControl3.Controls.Add(Me.SimpleButton6)
        Me.GroupControl3.Controls.Add(Me.TextEdit33)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.SpinEdit1)
        Me.GroupControl3.Controls.Add(Me.TextEdit9)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.TextEdit10)
        Me.GroupControl3.Controls.Add(Me.SimpleButton5)
        Me.GroupControl3.Controls.Add(Me.TextEdit11)
        Me.GroupControl3.Controls.Add(LabelControl11)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl3.Name = CallerVerifier.GetString2(-1142034506)
        Me.GroupControl3.Size = New System.Drawing.Size(631, 171)
        Me.GroupControl3.TabIndex = 575
        Me.GroupControl3.Text = CallerVerifier.GetString2(-1142034543)
        Me.ComboBoxEdit1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(531, 32)
        Me.ComboBoxEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxEdit1.Name = CallerVerifier.GetString2(-1144515724)
        Me.ComboBoxEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.MaxLength = 50
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(82, 22)
        Me.ComboBoxEdit1.TabIndex = 639
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = ImageResources.GetBitmap1045()
        Me.SimpleButton7.Location = New System.Drawing.Point(9, 59)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton7.Name = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton7.Size = New System.Drawing.Size(147, 34)
        toolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem2.Text = CallerVerifier.GetString2(-1142072787)
        superToolTip2.Items.Add(toolTipTitleItem2)
        superToolTip2.Items.Add(toolTipItem2)
        Me.SimpleButton7.SuperTip = superToolTip2
        Me.SimpleButton7.TabIndex = 637
        Me.SimpleButton7.Text = CallerVerifier.GetString2(-1144024516)
        Me.SimpleButton7.ToolTipTitle = CallerVerifier.GetString2(-1143523764)
        Me.SimpleButton6.ImageOptions.Image = ImageResources.GetBitmap087()
        Me.SimpleButton6.Location = New System.Drawing.Point(353, 64)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton6.Name = CallerVerifier.GetString2(-1144060566)
        Me.SimpleButton6.Size = New System.Drawing.Size(173, 31)
        toolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem3.Text = CallerVerifier.GetString2(-1143523995)
        superToolTip3.Items.Add(toolTipTitleItem3)
        superToolTip3.Items.Add(toolTipItem3)
        Me.SimpleButton6.SuperTip = superToolTip3
        Me.SimpleButton6.TabIndex = 636
        Me.SimpleButton6.Text = CallerVerifier.GetString2(-1142034622)
        Me.TextEdit33.Location = New System.Drawing.Point(531, 138)
        Me.TextEdit33.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit33.MenuManager = Me.BarManager
        Me.TextEdit33.Name = CallerVerifier.GetString2(-1144025505)
        Me.TextEdit33.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit33.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.TextEdit33.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit33.Size = New System.Drawing.Size(73, 23)
        Me.TextEdit33.TabIndex = 584
        Me.TextEdit33.Visible = False
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(418, 139)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = CallerVerifier.GetString2(-1144054149)
        Me.LabelControl8.Size = New System.Drawing.Size(47, 16)
        Me.LabelControl8.TabIndex = 581
        Me.LabelControl8.Text = CallerVerifier.GetString2(-1144503444)
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(469, 135)
        Me.SpinEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SpinEdit1.MenuManager = Me.BarManager
        Me.SpinEdit1.Name = CallerVerifier.GetString2(-1142034625)
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.SpinEdit1.Properties.MaxValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(57, 24)
        toolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        superToolTip4.Items.Add(toolTipTitleItem4)
        superToolTip4.Items.Add(toolTipItem4)
        Me.SpinEdit1.SuperTip = superToolTip4
        Me.SpinEdit1.TabIndex = 580
        Me.TextEdit9.Location = New System.Drawing.Point(167, 102)
        Me.TextEdit9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit9.MenuManager = Me.BarManager
        Me.TextEdit9.Name = CallerVerifier.GetString2(-1142034686)
        Me.TextEdit9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit9.Properties.PasswordChar = "*"c
        Me.TextEdit9.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit9.TabIndex = 15
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(13, 106)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = CallerVerifier.GetString2(-1144248026)
        Me.LabelControl9.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl9.TabIndex = 537
        Me.LabelControl9.Text = CallerVerifier.GetString2(-1144134800)
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(13, 138)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = CallerVerifier.GetString2(-1144248037)
        Me.LabelControl10.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl10.TabIndex = 553
        Me.LabelControl10.Text = CallerVerifier.GetString2(-1144134847)
        Me.TextEdit10.Location = New System.Drawing.Point(167, 134)
        Me.TextEdit10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit10.MenuManager = Me.BarManager
        Me.TextEdit10.Name = CallerVerifier.GetString2(-1142034196)
        Me.TextEdit10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit10.Properties.PasswordChar = "*"c
        Me.TextEdit10.Size = New System.Drawing.Size(225, 22)
        Me.TextEdit10.TabIndex = 17
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957612)), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(167, 64)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton5.Name = CallerVerifier.GetString2(-1144242045)
        Me.SimpleButton5.Size = New System.Drawing.Size(180, 31)
        Me.SimpleButton5.TabIndex = 551
        Me.SimpleButton5.Text = CallerVerifier.GetString2(-1142034226)
        Me.SimpleButton5.ToolTip = CallerVerifier.GetString2(-1142034226)
        Me.TextEdit11.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit11.MenuManager = Me.BarManager
        Me.TextEdit11.Name = CallerVerifier.GetString2(-1142034271)
        Me.TextEdit11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit11.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit11.TabIndex = 1
        LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl11.Location = New System.Drawing.Point(13, 36)
        LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl11.Name = CallerVerifier.GetString2(-1144248522)
        LabelControl11.Size = New System.Drawing.Size(105, 16)
        LabelControl11.TabIndex = 535
        LabelControl11.Text = CallerVerifier.GetString2(-1142034293)
        Me.XtraTabPage4.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage4.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage4.Name = CallerVerifier.GetString2(-1142034286)
        Me.XtraTabPage4.Size = New System.Drawing.Size(641, 349)
        Me.XtraTabPage4.Text = CallerVerifier.GetString2(-1142034336)
        Me.GroupControl4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl4.Controls.Add(Me.TextEdit12)
        Me.GroupControl4.Controls.Add(Me.TextEdit13)
        Me.GroupControl4.Controls.Add(LabelControl12)
        Me.GroupControl4.Controls.Add(LabelControl13)
        Me.GroupControl4.Controls.Add(Me.SimpleButton8)
        Me.GroupControl4.Controls.Add(Me.TextEdit14)
        Me.GroupControl4.Controls.Add(LabelControl14)
        Me.GroupControl4.Controls.Add(Me.TextEdit15)
        Me.GroupControl4.Location = New System.Drawing.Point(3, 175)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl4.Name = CallerVerifier.GetString2(-1142034307)
        Me.GroupControl4.Size = New System.Drawing.Size(631, 134)
        Me.GroupControl4.TabIndex = 578
        Me.GroupControl4.Text = CallerVerifier.GetString2(-1142034344)
        Me.GroupControl4.Visible = False
        Me.TextEdit12.Location = New System.Drawing.Point(167, 96)
        Me.TextEdit12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit12.MenuManager = Me.BarManager
        Me.TextEdit12.Name = CallerVerifier.GetString2(-1142034398)
        Me.TextEdit12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit12.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit12.TabIndex = 23
        Me.TextEdit13.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit13.MenuManager = Me.BarManager
        Me.TextEdit13.Name = CallerVerifier.GetString2(-1142034407)
        Me.TextEdit13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit13.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit13.TabIndex = 19
        LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl12.Location = New System.Drawing.Point(14, 100)
        LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl12.Name = CallerVerifier.GetString2(-1144102510)
        LabelControl12.Size = New System.Drawing.Size(134, 16)
        LabelControl12.TabIndex = 571
        LabelControl12.Text = CallerVerifier.GetString2(-1142035014)
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl13.Location = New System.Drawing.Point(14, 36)
        LabelControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl13.Name = CallerVerifier.GetString2(-1144102443)
        LabelControl13.Size = New System.Drawing.Size(141, 16)
        LabelControl13.TabIndex = 566
        LabelControl13.Text = CallerVerifier.GetString2(-1142035095)
        Me.SimpleButton8.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.SimpleButton8.Location = New System.Drawing.Point(562, 32)
        Me.SimpleButton8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton8.Name = CallerVerifier.GetString2(-1144102569)
        Me.SimpleButton8.Size = New System.Drawing.Size(45, 25)
        toolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem5.Text = CallerVerifier.GetString2(-1142035084)
        superToolTip5.Items.Add(toolTipTitleItem5)
        superToolTip5.Items.Add(toolTipItem5)
        Me.SimpleButton8.SuperTip = superToolTip5
        Me.SimpleButton8.TabIndex = 573
        Me.SimpleButton8.ToolTipTitle = CallerVerifier.GetString2(-1142034884)
        Me.TextEdit14.Location = New System.Drawing.Point(372, 96)
        Me.TextEdit14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit14.MenuManager = Me.BarManager
        Me.TextEdit14.Name = CallerVerifier.GetString2(-1142033928)
        Me.TextEdit14.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit14.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit14.TabIndex = 25
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl14.Location = New System.Drawing.Point(14, 68)
        LabelControl14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl14.Name = CallerVerifier.GetString2(-1144102857)
        LabelControl14.Size = New System.Drawing.Size(146, 16)
        LabelControl14.TabIndex = 568
        LabelControl14.Text = CallerVerifier.GetString2(-1142034442)
        Me.TextEdit15.Location = New System.Drawing.Point(167, 64)
        Me.TextEdit15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit15.MenuManager = Me.BarManager
        Me.TextEdit15.Name = CallerVerifier.GetString2(-1142033962)
        Me.TextEdit15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit15.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit15.TabIndex = 21
        Me.GroupControl5.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl5.Controls.Add(Me.SimpleButton9)
        Me.GroupControl5.Controls.Add(Me.SimpleButton10)
        Me.GroupControl5.Controls.Add(Me.LabelControl15)
        Me.GroupControl5.Controls.Add(Me.SpinEdit2)
        Me.GroupControl5.Controls.Add(Me.TextEdit16)
        Me.GroupControl5.Controls.Add(Me.LabelControl6)
        Me.GroupControl5.Controls.Add(Me.LabelControl17)
        Me.GroupControl5.Controls.Add(Me.TextEdit34)
        Me.GroupControl5.Controls.Add(Me.SimpleButton11)
        Me.GroupControl5.Controls.Add(Me.TextEdit18)
        Me.GroupControl5.Controls.Add(Me.LabelControl18)
        Me.GroupControl5.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl5.Name = CallerVerifier.GetString2(-1144004115)
        Me.GroupControl5.Size = New System.Drawing.Size(631, 162)
        Me.GroupControl5.TabIndex = 577
        Me.GroupControl5.Text = CallerVerifier.GetString2(-1142033996)
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ImageOptions.Image = ImageResources.GetBitmap1045()
        Me.SimpleButton9.Location = New System.Drawing.Point(9, 57)
        Me.SimpleButton9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton9.Name = CallerVerifier.GetString2(-1144060421)
        Me.SimpleButton9.Size = New System.Drawing.Size(147, 34)
        toolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem6.Text = CallerVerifier.GetString2(-1142072787)
        superToolTip6.Items.Add(toolTipTitleItem6)
        superToolTip6.Items.Add(toolTipItem6)
        Me.SimpleButton9.SuperTip = superToolTip6
        Me.SimpleButton9.TabIndex = 637
        Me.SimpleButton9.Text = CallerVerifier.GetString2(-1144024516)
        Me.SimpleButton9.ToolTipTitle = CallerVerifier.GetString2(-1143523764)
        Me.SimpleButton10.ImageOptions.Image = ImageResources.GetBitmap087()
        Me.SimpleButton10.Location = New System.Drawing.Point(307, 62)
        Me.SimpleButton10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton10.Name = CallerVerifier.GetString2(-1144060657)
        Me.SimpleButton10.Size = New System.Drawing.Size(173, 31)
        toolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem7.Text = CallerVerifier.GetString2(-1143523995)
        superToolTip7.Items.Add(toolTipTitleItem7)
        superToolTip7.Items.Add(toolTipItem7)
        Me.SimpleButton10.SuperTip = superToolTip7
        Me.SimpleButton10.TabIndex = 636
        Me.SimpleButton10.Text = CallerVerifier.GetString2(-1142034622)
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(418, 137)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = CallerVerifier.GetString2(-1144058806)
        Me.LabelControl15.Size = New System.Drawing.Size(47, 16)
        Me.LabelControl15.TabIndex = 581
        Me.LabelControl15.Text = CallerVerifier.GetString2(-1144503444)
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(469, 133)
        Me.SpinEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SpinEdit2.MenuManager = Me.BarManager
        Me.SpinEdit2.Name = CallerVerifier.GetString2(-1142034079)
        Me.SpinEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit2.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.SpinEdit2.Properties.MaxValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit2.Size = New System.Drawing.Size(57, 24)
        toolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        superToolTip8.Items.Add(toolTipTitleItem8)
        superToolTip8.Items.Add(toolTipItem8)
        Me.SpinEdit2.SuperTip = superToolTip8
        Me.SpinEdit2.TabIndex = 580
        Me.TextEdit16.Location = New System.Drawing.Point(167, 100)
        Me.TextEdit16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit16.MenuManager = Me.BarManager
        Me.TextEdit16.Name = CallerVerifier.GetString2(-1142034060)
        Me.TextEdit16.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit16.Properties.PasswordChar = "*"c
        Me.TextEdit16.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit16.TabIndex = 15
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(13, 103)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = CallerVerifier.GetString2(-1144058742)
        Me.LabelControl6.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl6.TabIndex = 537
        Me.LabelControl6.Text = CallerVerifier.GetString2(-1144134800)
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(13, 135)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl17.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelControl17.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl17.TabIndex = 553
        Me.LabelControl17.Text = CallerVerifier.GetString2(-1144134847)
        Me.TextEdit34.Location = New System.Drawing.Point(167, 132)
        Me.TextEdit34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit34.MenuManager = Me.BarManager
        Me.TextEdit34.Name = CallerVerifier.GetString2(-1142034090)
        Me.TextEdit34.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit34.Properties.PasswordChar = "*"c
        Me.TextEdit34.Size = New System.Drawing.Size(244, 22)
        Me.TextEdit34.TabIndex = 17
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957581)), System.Drawing.Image)
        Me.SimpleButton11.Location = New System.Drawing.Point(167, 62)
        Me.SimpleButton11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton11.Name = CallerVerifier.GetString2(-1144004535)
        Me.SimpleButton11.Size = New System.Drawing.Size(133, 31)
        Me.SimpleButton11.TabIndex = 551
        Me.SimpleButton11.Text = CallerVerifier.GetString2(-1142034226)
        Me.SimpleButton11.ToolTip = CallerVerifier.GetString2(-1142034226)
        Me.TextEdit18.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit18.MenuManager = Me.BarManager
        Me.TextEdit18.Name = CallerVerifier.GetString2(-1142034128)
        Me.TextEdit18.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit18.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit18.TabIndex = 1
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl18.Name = CallerVerifier.GetString2(-1144226722)
        Me.LabelControl18.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl18.TabIndex = 535
        Me.LabelControl18.Text = CallerVerifier.GetString2(-1142034150)
        Me.XtraTabPage5.Controls.Add(Me.GroupControl7)
        Me.XtraTabPage5.Controls.Add(Me.GroupControl6)
        Me.XtraTabPage5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage5.Name = CallerVerifier.GetString2(-1142033685)
        Me.XtraTabPage5.Size = New System.Drawing.Size(641, 349)
        Me.XtraTabPage5.Text = CallerVerifier.GetString2(-1142033671)
        Me.GroupControl7.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl7.Controls.Add(Me.TextEdit35)
        Me.GroupControl7.Controls.Add(Me.TextEdit20)
        Me.GroupControl7.Controls.Add(Me.LabelControl16)
        Me.GroupControl7.Controls.Add(Me.LabelControl21)
        Me.GroupControl7.Controls.Add(Me.SimpleButton12)
        Me.GroupControl7.Location = New System.Drawing.Point(3, 222)
        Me.GroupControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl7.Name = CallerVerifier.GetString2(-1142033674)
        Me.GroupControl7.Size = New System.Drawing.Size(612, 100)
        Me.GroupControl7.TabIndex = 579
        Me.GroupControl7.Text = CallerVerifier.GetString2(-1142033711)
        Me.GroupControl7.Visible = False
        Me.TextEdit35.Location = New System.Drawing.Point(167, 64)
        Me.TextEdit35.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit35.MenuManager = Me.BarManager
        Me.TextEdit35.Name = CallerVerifier.GetString2(-1142033733)
        Me.TextEdit35.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit35.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit35.TabIndex = 23
        Me.TextEdit20.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit20.MenuManager = Me.BarManager
        Me.TextEdit20.Name = CallerVerifier.GetString2(-1142033788)
        Me.TextEdit20.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit20.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit20.TabIndex = 19
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl16.Location = New System.Drawing.Point(14, 68)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = CallerVerifier.GetString2(-1144226502)
        Me.LabelControl16.Size = New System.Drawing.Size(134, 16)
        Me.LabelControl16.TabIndex = 571
        Me.LabelControl16.Text = CallerVerifier.GetString2(-1142035014)
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl21.Name = CallerVerifier.GetString2(-1144226709)
        Me.LabelControl21.Size = New System.Drawing.Size(141, 16)
        Me.LabelControl21.TabIndex = 566
        Me.LabelControl21.Text = CallerVerifier.GetString2(-1142035095)
        Me.SimpleButton12.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.SimpleButton12.Location = New System.Drawing.Point(562, 32)
        Me.SimpleButton12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton12.Name = CallerVerifier.GetString2(-1142033823)
        Me.SimpleButton12.Size = New System.Drawing.Size(45, 25)
        toolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem9.Text = CallerVerifier.GetString2(-1142035084)
        superToolTip9.Items.Add(toolTipTitleItem9)
        superToolTip9.Items.Add(toolTipItem9)
        Me.SimpleButton12.SuperTip = superToolTip9
        Me.SimpleButton12.TabIndex = 573
        Me.SimpleButton12.ToolTipTitle = CallerVerifier.GetString2(-1142034884)
        Me.GroupControl6.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl6.Controls.Add(Me.SimpleButton13)
        Me.GroupControl6.Controls.Add(Me.SimpleButton14)
        Me.GroupControl6.Controls.Add(Me.TextEdit36)
        Me.GroupControl6.Controls.Add(Me.LabelControl22)
        Me.GroupControl6.Controls.Add(Me.SimpleButton15)
        Me.GroupControl6.Controls.Add(Me.SimpleButton16)
        Me.GroupControl6.Controls.Add(LabelControl23)
        Me.GroupControl6.Controls.Add(Me.SpinEdit3)
        Me.GroupControl6.Controls.Add(Me.TextEdit37)
        Me.GroupControl6.Controls.Add(LabelControl24)
        Me.GroupControl6.Controls.Add(Me.LabelControl25)
        Me.GroupControl6.Controls.Add(Me.TextEdit38)
        Me.GroupControl6.Controls.Add(Me.SimpleButton17)
        Me.GroupControl6.Controls.Add(Me.TextEdit39)
        Me.GroupControl6.Controls.Add(Me.LabelControl19)
        Me.GroupControl6.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl6.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupControl6.Size = New System.Drawing.Size(612, 210)
        Me.GroupControl6.TabIndex = 578
        Me.GroupControl6.Text = CallerVerifier.GetString2(-1142033854)
        Me.SimpleButton13.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.SimpleButton13.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton13.Location = New System.Drawing.Point(131, 162)
        Me.SimpleButton13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton13.Name = CallerVerifier.GetString2(-1144226741)
        Me.SimpleButton13.Size = New System.Drawing.Size(29, 25)
        Me.SimpleButton13.TabIndex = 641
        Me.SimpleButton13.TabStop = False
        Me.SimpleButton13.Text = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton14.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.SimpleButton14.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(131, 133)
        Me.SimpleButton14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton14.Name = CallerVerifier.GetString2(-1144241669)
        Me.SimpleButton14.Size = New System.Drawing.Size(29, 25)
        Me.SimpleButton14.TabIndex = 640
        Me.SimpleButton14.TabStop = False
        Me.SimpleButton14.Text = CallerVerifier.GetString2(-1144102403)
        Me.TextEdit36.Location = New System.Drawing.Point(167, 64)
        Me.TextEdit36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit36.MenuManager = Me.BarManager
        Me.TextEdit36.Name = CallerVerifier.GetString2(-1142033857)
        Me.TextEdit36.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit36.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit36.TabIndex = 638
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(13, 68)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl22.Name = CallerVerifier.GetString2(-1144233310)
        Me.LabelControl22.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl22.TabIndex = 639
        Me.LabelControl22.Text = CallerVerifier.GetString2(-1142033914)
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.ImageOptions.Image = ImageResources.GetBitmap1045()
        Me.SimpleButton15.Location = New System.Drawing.Point(9, 91)
        Me.SimpleButton15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton15.Name = CallerVerifier.GetString2(-1144061177)
        Me.SimpleButton15.Size = New System.Drawing.Size(147, 34)
        toolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem10.Text = CallerVerifier.GetString2(-1142072787)
        superToolTip10.Items.Add(toolTipTitleItem10)
        superToolTip10.Items.Add(toolTipItem10)
        Me.SimpleButton15.SuperTip = superToolTip10
        Me.SimpleButton15.TabIndex = 637
        Me.SimpleButton15.Text = CallerVerifier.GetString2(-1144024516)
        Me.SimpleButton15.ToolTipTitle = CallerVerifier.GetString2(-1143523764)
        Me.SimpleButton16.ImageOptions.Image = ImageResources.GetBitmap087()
        Me.SimpleButton16.Location = New System.Drawing.Point(353, 96)
        Me.SimpleButton16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton16.Name = CallerVerifier.GetString2(-1144242091)
        Me.SimpleButton16.Size = New System.Drawing.Size(173, 31)
        toolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem11.Text = CallerVerifier.GetString2(-1143523995)
        superToolTip11.Items.Add(toolTipTitleItem11)
        superToolTip11.Items.Add(toolTipItem11)
        Me.SimpleButton16.SuperTip = superToolTip11
        Me.SimpleButton16.TabIndex = 636
        Me.SimpleButton16.Text = CallerVerifier.GetString2(-1142034622)
        LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl23.Location = New System.Drawing.Point(498, 171)
        LabelControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl23.Name = CallerVerifier.GetString2(-1144226547)
        LabelControl23.Size = New System.Drawing.Size(47, 16)
        LabelControl23.TabIndex = 581
        LabelControl23.Text = CallerVerifier.GetString2(-1144503444)
        Me.SpinEdit3.EditValue = New Decimal(New Integer() {140, 0, 0, 0})
        Me.SpinEdit3.Location = New System.Drawing.Point(549, 167)
        Me.SpinEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SpinEdit3.MenuManager = Me.BarManager
        Me.SpinEdit3.Name = CallerVerifier.GetString2(-1142033898)
        Me.SpinEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit3.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.SpinEdit3.Properties.MaxValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit3.Size = New System.Drawing.Size(57, 24)
        toolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        superToolTip12.Items.Add(toolTipTitleItem12)
        superToolTip12.Items.Add(toolTipItem12)
        Me.SpinEdit3.SuperTip = superToolTip12
        Me.SpinEdit3.TabIndex = 580
        Me.TextEdit37.Location = New System.Drawing.Point(167, 134)
        Me.TextEdit37.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit37.MenuManager = Me.BarManager
        Me.TextEdit37.Name = CallerVerifier.GetString2(-1142033409)
        Me.TextEdit37.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit37.Properties.PasswordChar = "*"c
        Me.TextEdit37.Size = New System.Drawing.Size(440, 22)
        Me.TextEdit37.TabIndex = 15
        LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl24.Location = New System.Drawing.Point(13, 138)
        LabelControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl24.Name = CallerVerifier.GetString2(-1144102543)
        LabelControl24.Size = New System.Drawing.Size(47, 16)
        LabelControl24.TabIndex = 537
        LabelControl24.Text = CallerVerifier.GetString2(-1142033465)
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Location = New System.Drawing.Point(13, 170)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl25.Name = CallerVerifier.GetString2(-1144236224)
        Me.LabelControl25.Size = New System.Drawing.Size(73, 16)
        Me.LabelControl25.TabIndex = 553
        Me.LabelControl25.Text = CallerVerifier.GetString2(-1142033449)
        Me.TextEdit38.Location = New System.Drawing.Point(167, 166)
        Me.TextEdit38.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit38.MenuManager = Me.BarManager
        Me.TextEdit38.Name = CallerVerifier.GetString2(-1142033477)
        Me.TextEdit38.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit38.Properties.PasswordChar = "*"c
        Me.TextEdit38.Size = New System.Drawing.Size(324, 22)
        Me.TextEdit38.TabIndex = 17
        Me.SimpleButton17.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957812)), System.Drawing.Image)
        Me.SimpleButton17.Location = New System.Drawing.Point(167, 96)
        Me.SimpleButton17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton17.Name = CallerVerifier.GetString2(-1144241971)
        Me.SimpleButton17.Size = New System.Drawing.Size(180, 31)
        Me.SimpleButton17.TabIndex = 551
        Me.SimpleButton17.Text = CallerVerifier.GetString2(-1142034226)
        Me.SimpleButton17.ToolTip = CallerVerifier.GetString2(-1142034226)
        Me.TextEdit39.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit39.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit39.MenuManager = Me.BarManager
        Me.TextEdit39.Name = CallerVerifier.GetString2(-1142033529)
        Me.TextEdit39.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit39.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit39.TabIndex = 1
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl19.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl19.Name = CallerVerifier.GetString2(-1144232486)
        Me.LabelControl19.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl19.TabIndex = 535
        Me.LabelControl19.Text = CallerVerifier.GetString2(-1142034150)
        Me.XtraTabPage6.Controls.Add(Me.GroupControl8)
        Me.XtraTabPage6.Controls.Add(Me.GroupControl9)
        Me.XtraTabPage6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage6.Name = CallerVerifier.GetString2(-1142033553)
        Me.XtraTabPage6.Size = New System.Drawing.Size(641, 349)
        Me.XtraTabPage6.Text = CallerVerifier.GetString2(-1142033539)
        Me.GroupControl8.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl8.Controls.Add(Me.TextEdit40)
        Me.GroupControl8.Controls.Add(Me.TextEdit26)
        Me.GroupControl8.Controls.Add(Me.LabelControl20)
        Me.GroupControl8.Controls.Add(LabelControl27)
        Me.GroupControl8.Controls.Add(Me.SimpleButton18)
        Me.GroupControl8.Controls.Add(Me.TextEdit41)
        Me.GroupControl8.Controls.Add(LabelControl28)
        Me.GroupControl8.Controls.Add(Me.TextEdit42)
        Me.GroupControl8.Location = New System.Drawing.Point(6, 182)
        Me.GroupControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl8.Name = CallerVerifier.GetString2(-1142033590)
        Me.GroupControl8.Size = New System.Drawing.Size(631, 134)
        Me.GroupControl8.TabIndex = 578
        Me.GroupControl8.Text = CallerVerifier.GetString2(-1142033579)
        Me.GroupControl8.Visible = False
        Me.TextEdit40.Location = New System.Drawing.Point(167, 96)
        Me.TextEdit40.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit40.MenuManager = Me.BarManager
        Me.TextEdit40.Name = CallerVerifier.GetString2(-1142033601)
        Me.TextEdit40.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit40.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit40.TabIndex = 23
        Me.TextEdit26.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit26.MenuManager = Me.BarManager
        Me.TextEdit26.Name = CallerVerifier.GetString2(-1142033644)
        Me.TextEdit26.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit26.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit26.TabIndex = 19
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl20.Location = New System.Drawing.Point(14, 100)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl20.Name = CallerVerifier.GetString2(-1144232473)
        Me.LabelControl20.Size = New System.Drawing.Size(134, 16)
        Me.LabelControl20.TabIndex = 571
        Me.LabelControl20.Text = CallerVerifier.GetString2(-1142035014)
        LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl27.Location = New System.Drawing.Point(14, 36)
        LabelControl27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl27.Name = CallerVerifier.GetString2(-1144232913)
        LabelControl27.Size = New System.Drawing.Size(141, 16)
        LabelControl27.TabIndex = 566
        LabelControl27.Text = CallerVerifier.GetString2(-1142035095)
        Me.SimpleButton18.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.SimpleButton18.Location = New System.Drawing.Point(562, 32)
        Me.SimpleButton18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton18.Name = CallerVerifier.GetString2(-1144226688)
        Me.SimpleButton18.Size = New System.Drawing.Size(45, 25)
        toolTipTitleItem13.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem13.Text = CallerVerifier.GetString2(-1142035084)
        superToolTip13.Items.Add(toolTipTitleItem13)
        superToolTip13.Items.Add(toolTipItem13)
        Me.SimpleButton18.SuperTip = superToolTip13
        Me.SimpleButton18.TabIndex = 573
        Me.SimpleButton18.ToolTipTitle = CallerVerifier.GetString2(-1142034884)
        Me.TextEdit41.Location = New System.Drawing.Point(372, 96)
        Me.TextEdit41.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit41.MenuManager = Me.BarManager
        Me.TextEdit41.Name = CallerVerifier.GetString2(-1142033207)
        Me.TextEdit41.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit41.Size = New System.Drawing.Size(180, 22)
        Me.TextEdit41.TabIndex = 25
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl28.Location = New System.Drawing.Point(14, 68)
        LabelControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl28.Name = CallerVerifier.GetString2(-1144229393)
        LabelControl28.Size = New System.Drawing.Size(146, 16)
        LabelControl28.TabIndex = 568
        LabelControl28.Text = CallerVerifier.GetString2(-1142034442)
        Me.TextEdit42.Location = New System.Drawing.Point(167, 64)
        Me.TextEdit42.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit42.MenuManager = Me.BarManager
        Me.TextEdit42.Name = CallerVerifier.GetString2(-1142033243)
        Me.TextEdit42.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit42.Size = New System.Drawing.Size(385, 22)
        Me.TextEdit42.TabIndex = 21
        Me.GroupControl9.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl9.Controls.Add(Me.SimpleButton19)
        Me.GroupControl9.Controls.Add(Me.SimpleButton20)
        Me.GroupControl9.Controls.Add(LabelControl29)
        Me.GroupControl9.Controls.Add(Me.SpinEdit4)
        Me.GroupControl9.Controls.Add(Me.TextEdit43)
        Me.GroupControl9.Controls.Add(Me.LabelControl30)
        Me.GroupControl9.Controls.Add(Me.LabelControl31)
        Me.GroupControl9.Controls.Add(Me.TextEdit44)
        Me.GroupControl9.Controls.Add(Me.SimpleButton21)
        Me.GroupControl9.Controls.Add(Me.TextEdit45)
        Me.GroupControl9.Controls.Add(Me.LabelControl32)
        Me.GroupControl9.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl9.Name = CallerVerifier.GetString2(-1144240490)
        Me.GroupControl9.Size = New System.Drawing.Size(631, 171)
        Me.GroupControl9.TabIndex = 577
        Me.GroupControl9.Text = CallerVerifier.GetString2(-1142033255)
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.ImageOptions.Image = ImageResources.GetBitmap1045()
        Me.SimpleButton19.Location = New System.Drawing.Point(9, 59)
        Me.SimpleButton19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton19.Name = CallerVerifier.GetString2(-1144226812)
        Me.SimpleButton19.Size = New System.Drawing.Size(147, 34)
        toolTipTitleItem14.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem14.Text = CallerVerifier.GetString2(-1142072787)
        superToolTip14.Items.Add(toolTipTitleItem14)
        superToolTip14.Items.Add(toolTipItem14)
        Me.SimpleButton19.SuperTip = superToolTip14
        Me.SimpleButton19.TabIndex = 637
        Me.SimpleButton19.Text = CallerVerifier.GetString2(-1144024516)
        Me.SimpleButton19.ToolTipTitle = CallerVerifier.GetString2(-1143523764)
        Me.SimpleButton20.ImageOptions.Image = ImageResources.GetBitmap087()
        Me.SimpleButton20.Location = New System.Drawing.Point(353, 64)
        Me.SimpleButton20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton20.Name = CallerVerifier.GetString2(-1144237069)
        Me.SimpleButton20.Size = New System.Drawing.Size(173, 31)
        toolTipTitleItem15.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem15.Text = CallerVerifier.GetString2(-1143523995)
        superToolTip15.Items.Add(toolTipTitleItem15)
        superToolTip15.Items.Add(toolTipItem15)
        Me.SimpleButton20.SuperTip = superToolTip15
        Me.SimpleButton20.TabIndex = 636
        Me.SimpleButton20.Text = CallerVerifier.GetString2(-1142034622)
        LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl29.Location = New System.Drawing.Point(418, 139)
        LabelControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl29.Name = CallerVerifier.GetString2(-1144249862)
        LabelControl29.Size = New System.Drawing.Size(47, 16)
        LabelControl29.TabIndex = 581
        LabelControl29.Text = CallerVerifier.GetString2(-1144503444)
        Me.SpinEdit4.EditValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit4.Location = New System.Drawing.Point(469, 135)
        Me.SpinEdit4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SpinEdit4.MenuManager = Me.BarManager
        Me.SpinEdit4.Name = CallerVerifier.GetString2(-1142033290)
        Me.SpinEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit4.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.SpinEdit4.Properties.MaxValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.SpinEdit4.Size = New System.Drawing.Size(57, 24)
        toolTipTitleItem16.Text = CallerVerifier.GetString2(-1144102597)
        superToolTip16.Items.Add(toolTipTitleItem16)
        superToolTip16.Items.Add(toolTipItem16)
        Me.SpinEdit4.SuperTip = superToolTip16
        Me.SpinEdit4.TabIndex = 580
        Me.TextEdit43.Location = New System.Drawing.Point(167, 102)
        Me.TextEdit43.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit43.MenuManager = Me.BarManager
        Me.TextEdit43.Name = CallerVerifier.GetString2(-1142033313)
        Me.TextEdit43.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit43.Properties.PasswordChar = "*"c
        Me.TextEdit43.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit43.TabIndex = 15
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(13, 106)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl30.Name = CallerVerifier.GetString2(-1144250334)
        Me.LabelControl30.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl30.TabIndex = 537
        Me.LabelControl30.Text = CallerVerifier.GetString2(-1144134800)
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl31.Location = New System.Drawing.Point(13, 138)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl31.Name = CallerVerifier.GetString2(-1144240917)
        Me.LabelControl31.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl31.TabIndex = 553
        Me.LabelControl31.Text = CallerVerifier.GetString2(-1144134847)
        Me.TextEdit44.Location = New System.Drawing.Point(167, 134)
        Me.TextEdit44.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit44.MenuManager = Me.BarManager
        Me.TextEdit44.Name = CallerVerifier.GetString2(-1142033345)
        Me.TextEdit44.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit44.Properties.PasswordChar = "*"c
        Me.TextEdit44.Size = New System.Drawing.Size(225, 22)
        Me.TextEdit44.TabIndex = 17
        Me.SimpleButton21.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143034530)), System.Drawing.Image)
        Me.SimpleButton21.Location = New System.Drawing.Point(167, 64)
        Me.SimpleButton21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton21.Name = CallerVerifier.GetString2(-1144237479)
        Me.SimpleButton21.Size = New System.Drawing.Size(180, 31)
        Me.SimpleButton21.TabIndex = 551
        Me.SimpleButton21.Text = CallerVerifier.GetString2(-1142034226)
        Me.SimpleButton21.ToolTip = CallerVerifier.GetString2(-1142034226)
        Me.TextEdit45.Location = New System.Drawing.Point(167, 32)
        Me.TextEdit45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit45.MenuManager = Me.BarManager
        Me.TextEdit45.Name = CallerVerifier.GetString2(-1142033377)
        Me.TextEdit45.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit45.Size = New System.Drawing.Size(359, 22)
        Me.TextEdit45.TabIndex = 1
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl32.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl32.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl32.Name = CallerVerifier.GetString2(-1144240390)
        Me.LabelControl32.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl32.TabIndex = 535
        Me.LabelControl32.Text = CallerVerifier.GetString2(-1142034150)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage1.Name = CallerVerifier.GetString2(-1142032921)
        Me.XtraTabPage1.Size = New System.Drawing.Size(641, 349)
        Me.XtraTabPage1.Text = CallerVerifier.GetString2(-1144183775)
        Me.GroupControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.SimpleButton2)
        Me.GroupControl1.Controls.Add(Me.LabelControl26)
        Me.GroupControl1.Controls.Add(Me.SimpleButton3)
        Me.GroupControl1.Controls.Add(Me.TextEdit1)
        Me.GroupControl1.Controls.Add(Me.TextEdit2)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.TextEdit3)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TextEdit4)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = CallerVerifier.GetString2(-1143189459)
        Me.GroupControl1.Size = New System.Drawing.Size(615, 161)
        Me.GroupControl1.TabIndex = 544
        Me.GroupControl1.Text = CallerVerifier.GetString2(-1144172237)
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142958054)), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(498, 96)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = CallerVerifier.GetString2(-1144059179)
        Me.SimpleButton1.Size = New System.Drawing.Size(27, 25)
        Me.SimpleButton1.TabIndex = 553
        Me.SimpleButton1.Text = CallerVerifier.GetString2(-1144326602)
        Me.SimpleButton1.ToolTip = CallerVerifier.GetString2(-1144326602)
        Me.SimpleButton2.ImageOptions.Image = ImageResources.GetBitmap2()
        Me.SimpleButton2.Location = New System.Drawing.Point(495, 128)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton2.Name = CallerVerifier.GetString2(-1142032950)
        Me.SimpleButton2.Size = New System.Drawing.Size(30, 25)
        toolTipTitleItem17.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem17.Text = CallerVerifier.GetString2(-1142032940)
        superToolTip17.Items.Add(toolTipTitleItem17)
        superToolTip17.Items.Add(toolTipItem17)
        Me.SimpleButton2.SuperTip = superToolTip17
        Me.SimpleButton2.TabIndex = 557
        Me.SimpleButton2.ToolTipTitle = CallerVerifier.GetString2(-1144056622)
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(13, 132)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl26.Name = CallerVerifier.GetString2(-1144228727)
        Me.LabelControl26.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl26.TabIndex = 556
        Me.LabelControl26.Text = CallerVerifier.GetString2(-1142032705)
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142990341)), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(469, 96)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton3.Name = CallerVerifier.GetString2(-1144003853)
        Me.SimpleButton3.Size = New System.Drawing.Size(27, 25)
        Me.SimpleButton3.TabIndex = 551
        Me.SimpleButton3.Text = CallerVerifier.GetString2(-1144326245)
        Me.SimpleButton3.ToolTip = CallerVerifier.GetString2(-1144326245)
        Me.TextEdit1.Location = New System.Drawing.Point(87, 128)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit1.MenuManager = Me.BarManager
        Me.TextEdit1.Name = CallerVerifier.GetString2(-1142032760)
        Me.TextEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit1.Size = New System.Drawing.Size(400, 22)
        Me.TextEdit1.TabIndex = 555
        Me.TextEdit2.Location = New System.Drawing.Point(87, 96)
        Me.TextEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit2.MenuManager = Me.BarManager
        Me.TextEdit2.Name = CallerVerifier.GetString2(-1142032739)
        Me.TextEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit2.Size = New System.Drawing.Size(374, 22)
        Me.TextEdit2.TabIndex = 554
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(13, 100)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = CallerVerifier.GetString2(-1144235358)
        Me.LabelControl2.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl2.TabIndex = 553
        Me.LabelControl2.Text = CallerVerifier.GetString2(-1142032798)
        Me.TextEdit3.Location = New System.Drawing.Point(87, 64)
        Me.TextEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit3.MenuManager = Me.BarManager
        Me.TextEdit3.Name = CallerVerifier.GetString2(-1142032781)
        Me.TextEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit3.Size = New System.Drawing.Size(437, 22)
        Me.TextEdit3.TabIndex = 538
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(13, 68)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = CallerVerifier.GetString2(-1144231732)
        Me.LabelControl3.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl3.TabIndex = 537
        Me.LabelControl3.Text = CallerVerifier.GetString2(-1142032832)
        Me.TextEdit4.Location = New System.Drawing.Point(87, 32)
        Me.TextEdit4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit4.MenuManager = Me.BarManager
        Me.TextEdit4.Name = CallerVerifier.GetString2(-1142140885)
        Me.TextEdit4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit4.Size = New System.Drawing.Size(437, 22)
        Me.TextEdit4.TabIndex = 536
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = CallerVerifier.GetString2(-1144240129)
        Me.LabelControl4.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl4.TabIndex = 535
        Me.LabelControl4.Text = CallerVerifier.GetString2(-1142032816)
        Me.XtraTabPage2.Controls.Add(Me.MemoEdit1)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage2.Name = CallerVerifier.GetString2(-1144056754)
        Me.XtraTabPage2.Size = New System.Drawing.Size(641, 349)
        Me.XtraTabPage2.Text = CallerVerifier.GetString2(-1144183563)
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.Location = New System.Drawing.Point(0, 0)
        Me.MemoEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoEdit1.Name = CallerVerifier.GetString2(-1144056533)
        Me.MemoEdit1.Size = New System.Drawing.Size(641, 349)
        Me.MemoEdit1.TabIndex = 571
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 462)
        Me.Controls.Add(Me.XtraTabControl)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142032851)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = CallerVerifier.GetString2(-1143616038)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142032890)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        CType(Me.TextEdit35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.TextEdit36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.TextEdit40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.SpinEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The advanced group and the settings text's label, which the shortcut reveals with the raw
        ' settings page; no piece created them.
        Me.AdvancedGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.SettingsJsonLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AdvancedGroupControl.Visible = False
        Me.SettingsJsonLabel.Visible = False
        Me.XtraTabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.AdvancedGroupControl, Me.SettingsJsonLabel})
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
