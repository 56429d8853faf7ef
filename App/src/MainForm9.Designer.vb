Partial Public Class MainForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm9))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.ButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.DockControl7 = New DevExpress.XtraBars.BarDockControl()
        Me.DockControl8 = New DevExpress.XtraBars.BarDockControl()
        Me.DockControl9 = New DevExpress.XtraBars.BarDockControl()
        Me.DockControl10 = New DevExpress.XtraBars.BarDockControl()
        Me.TabControl11 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage29 = New DevExpress.XtraTab.XtraTabPage()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupPanel = New DevExpress.XtraEditors.GroupControl()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InputBox9 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel10 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox10 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel11 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox6 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel7 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox7 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel8 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox8 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel9 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox3 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel4 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox4 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel5 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox5 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox30 = New DevExpress.XtraEditors.GroupControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox31 = New DevExpress.XtraEditors.TextEdit()
        Me.Label32 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox33 = New DevExpress.XtraEditors.TextEdit()
        Me.Label34 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox35 = New DevExpress.XtraEditors.TextEdit()
        Me.Label36 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox37 = New DevExpress.XtraEditors.TextEdit()
        Me.Label38 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox39 = New DevExpress.XtraEditors.TextEdit()
        Me.Label40 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox41 = New DevExpress.XtraEditors.GroupControl()
        Me.GridButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckBox42 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextBox43 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox44 = New DevExpress.XtraEditors.TextEdit()
        Me.Label45 = New DevExpress.XtraEditors.LabelControl()
        Me.Label46 = New DevExpress.XtraEditors.LabelControl()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox48 = New DevExpress.XtraEditors.TextEdit()
        Me.TabPage49 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupBox50 = New DevExpress.XtraEditors.GroupControl()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Label51 = New DevExpress.XtraEditors.LabelControl()
        Me.Label52 = New DevExpress.XtraEditors.LabelControl()
        Me.Label53 = New DevExpress.XtraEditors.LabelControl()
        Me.Label54 = New DevExpress.XtraEditors.LabelControl()
        Me.Label55 = New DevExpress.XtraEditors.LabelControl()
        Me.Label56 = New DevExpress.XtraEditors.LabelControl()
        Me.Label57 = New DevExpress.XtraEditors.LabelControl()
        Me.Label58 = New DevExpress.XtraEditors.LabelControl()
        Me.Label59 = New DevExpress.XtraEditors.LabelControl()
        Me.Label60 = New DevExpress.XtraEditors.LabelControl()
        Me.Label61 = New DevExpress.XtraEditors.LabelControl()
        Me.Label62 = New DevExpress.XtraEditors.LabelControl()
        Me.Label63 = New DevExpress.XtraEditors.LabelControl()
        Me.Label64 = New DevExpress.XtraEditors.LabelControl()
        Me.Label65 = New DevExpress.XtraEditors.LabelControl()
        Me.Label66 = New DevExpress.XtraEditors.LabelControl()
        Me.Label67 = New DevExpress.XtraEditors.LabelControl()
        Me.Label68 = New DevExpress.XtraEditors.LabelControl()
        Me.Label69 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox70 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox71 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox72 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox73 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox74 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox75 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox76 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox77 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox78 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox79 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox80 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox81 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox82 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox83 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox84 = New DevExpress.XtraEditors.TextEdit()
        Me.SourceBox = New DevExpress.XtraEditors.TextEdit()
        Me.ValueBox3 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueBox0 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel0 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox0 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.InputBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPage13 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupBox14 = New DevExpress.XtraEditors.GroupControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox15 = New DevExpress.XtraEditors.TextEdit()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox17 = New DevExpress.XtraEditors.TextEdit()
        Me.Label18 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox19 = New DevExpress.XtraEditors.TextEdit()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox21 = New DevExpress.XtraEditors.GroupControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HistoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckBox22 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextBox23 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox24 = New DevExpress.XtraEditors.TextEdit()
        Me.Label25 = New DevExpress.XtraEditors.LabelControl()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.Label27 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox28 = New DevExpress.XtraEditors.TextEdit()
        Me.FileDialog12 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InputBox11 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel12 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl11.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        CType(Me.GroupPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel.SuspendLayout()
        CType(Me.InputBox9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        CType(Me.TextBox31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox41.SuspendLayout()
        CType(Me.CheckBox42.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox48.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage49.SuspendLayout()
        CType(Me.GroupBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox50.SuspendLayout()
        CType(Me.TextBox70.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox71.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox72.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox73.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox74.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox75.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox76.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox77.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox78.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox79.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox80.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox81.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox82.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox83.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox84.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueBox0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        CType(Me.GroupBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.TextBox15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.CheckBox22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputBox11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3, Me.Bar4})
        Me.BarManager1.DockControls.Add(Me.DockControl7)
        Me.BarManager1.DockControls.Add(Me.DockControl8)
        Me.BarManager1.DockControls.Add(Me.DockControl9)
        Me.BarManager1.DockControls.Add(Me.DockControl10)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ButtonItem5, Me.ButtonItem6})
        Me.BarManager1.MainMenu = Me.Bar3
        Me.BarManager1.MaxItemId = 6
        Me.BarManager1.StatusBar = Me.Bar4
        '
        'Bar2
        '
        Me.Bar2.BarName = CallerVerifier.GetString2(-1144329550)
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 1
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.Text = CallerVerifier.GetString2(-1144329550)
        Me.Bar2.Visible = False
        '
        'Bar3
        '
        Me.Bar3.BarName = CallerVerifier.GetString2(-1144025303)
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = CallerVerifier.GetString2(-1144025303)
        '
        'Bar4
        '
        Me.Bar4.BarName = CallerVerifier.GetString2(-1144024158)
        Me.Bar4.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem6)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = CallerVerifier.GetString2(-1144024158)
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Caption = CallerVerifier.GetString2(-1144025067)
        Me.ButtonItem5.Id = 0
        Me.ButtonItem5.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.ButtonItem5.Name = CallerVerifier.GetString2(-1144205561)
        Me.ButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Caption = CallerVerifier.GetString2(-1144011280)
        Me.ButtonItem6.Id = 5
        Me.ButtonItem6.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ButtonItem6.Name = CallerVerifier.GetString2(-1144205077)
        Me.ButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DockControl7
        '
        Me.DockControl7.CausesValidation = False
        Me.DockControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockControl7.Location = New System.Drawing.Point(0, 0)
        Me.DockControl7.Manager = Me.BarManager1
        Me.DockControl7.Size = New System.Drawing.Size(1047, 41)
        '
        'DockControl8
        '
        Me.DockControl8.CausesValidation = False
        Me.DockControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockControl8.Location = New System.Drawing.Point(0, 590)
        Me.DockControl8.Manager = Me.BarManager1
        Me.DockControl8.Size = New System.Drawing.Size(1047, 26)
        '
        'DockControl9
        '
        Me.DockControl9.CausesValidation = False
        Me.DockControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockControl9.Location = New System.Drawing.Point(0, 41)
        Me.DockControl9.Manager = Me.BarManager1
        Me.DockControl9.Size = New System.Drawing.Size(0, 549)
        '
        'DockControl10
        '
        Me.DockControl10.CausesValidation = False
        Me.DockControl10.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockControl10.Location = New System.Drawing.Point(1047, 41)
        Me.DockControl10.Manager = Me.BarManager1
        Me.DockControl10.Size = New System.Drawing.Size(0, 549)
        '
        'TabControl11
        '
        Me.TabControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl11.Location = New System.Drawing.Point(0, 41)
        Me.TabControl11.Name = CallerVerifier.GetString2(-1144059658)
        Me.TabControl11.SelectedTabPage = Me.TabPage29
        Me.TabControl11.Size = New System.Drawing.Size(1047, 549)
        Me.TabControl11.TabIndex = 4
        Me.TabControl11.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage29, Me.TabPage49, Me.TabPage13})
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.CloseButton)
        Me.TabPage29.Controls.Add(Me.GroupPanel)
        Me.TabPage29.Controls.Add(Me.GroupBox30)
        Me.TabPage29.Controls.Add(Me.GroupBox41)
        Me.TabPage29.Name = CallerVerifier.GetString2(-1143621385)
        Me.TabPage29.Size = New System.Drawing.Size(1045, 524)
        Me.TabPage29.Text = CallerVerifier.GetString2(-1144023861)
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.CloseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.CloseButton.Location = New System.Drawing.Point(396, 220)
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144242091)
        Me.CloseButton.Size = New System.Drawing.Size(187, 31)
        Me.CloseButton.TabIndex = 314
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = CallerVerifier.GetString2(-1142044485)
        '
        'GroupPanel
        '
        Me.GroupPanel.Controls.Add(Me.LookupButton)
        Me.GroupPanel.Controls.Add(Me.DetailButton)
        Me.GroupPanel.Controls.Add(Me.InputBox9)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel10)
        Me.GroupPanel.Controls.Add(Me.InputBox10)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel11)
        Me.GroupPanel.Controls.Add(Me.InputBox6)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel7)
        Me.GroupPanel.Controls.Add(Me.InputBox7)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel8)
        Me.GroupPanel.Controls.Add(Me.InputBox8)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel9)
        Me.GroupPanel.Controls.Add(Me.InputBox2)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel3)
        Me.GroupPanel.Controls.Add(Me.InputBox3)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel4)
        Me.GroupPanel.Controls.Add(Me.InputBox4)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel5)
        Me.GroupPanel.Controls.Add(Me.InputBox5)
        Me.GroupPanel.Controls.Add(Me.CaptionLabel6)
        Me.GroupPanel.Location = New System.Drawing.Point(3, 186)
        Me.GroupPanel.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupPanel.Size = New System.Drawing.Size(387, 269)
        Me.GroupPanel.TabIndex = 307
        Me.GroupPanel.Text = CallerVerifier.GetString2(-1143701310)
        '
        'LookupButton
        '
        Me.LookupButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.LookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LookupButton.Location = New System.Drawing.Point(346, 60)
        Me.LookupButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.LookupButton.Size = New System.Drawing.Size(25, 20)
        Me.LookupButton.TabIndex = 314
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = CallerVerifier.GetString2(-1144102403)
        '
        'DetailButton
        '
        Me.DetailButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.DetailButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DetailButton.Location = New System.Drawing.Point(346, 34)
        Me.DetailButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.DetailButton.Size = New System.Drawing.Size(25, 20)
        Me.DetailButton.TabIndex = 313
        Me.DetailButton.TabStop = False
        Me.DetailButton.Text = CallerVerifier.GetString2(-1144060566)
        '
        'InputBox9
        '
        Me.InputBox9.Location = New System.Drawing.Point(209, 242)
        Me.InputBox9.MenuManager = Me.BarManager1
        Me.InputBox9.Name = CallerVerifier.GetString2(-1142044574)
        Me.InputBox9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox9.Properties.MaxLength = 50
        Me.InputBox9.Size = New System.Drawing.Size(131, 20)
        Me.InputBox9.TabIndex = 311
        '
        'CaptionLabel10
        '
        Me.CaptionLabel10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel10.Location = New System.Drawing.Point(13, 245)
        Me.CaptionLabel10.Name = CallerVerifier.GetString2(-1144237137)
        Me.CaptionLabel10.Size = New System.Drawing.Size(131, 13)
        Me.CaptionLabel10.TabIndex = 312
        Me.CaptionLabel10.Text = CallerVerifier.GetString2(-1142044605)
        '
        'InputBox10
        '
        Me.InputBox10.Location = New System.Drawing.Point(209, 216)
        Me.InputBox10.MenuManager = Me.BarManager1
        Me.InputBox10.Name = CallerVerifier.GetString2(-1142044662)
        Me.InputBox10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox10.Properties.MaxLength = 50
        Me.InputBox10.Size = New System.Drawing.Size(131, 20)
        Me.InputBox10.TabIndex = 309
        '
        'CaptionLabel11
        '
        Me.CaptionLabel11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel11.Location = New System.Drawing.Point(13, 219)
        Me.CaptionLabel11.Name = CallerVerifier.GetString2(-1144226958)
        Me.CaptionLabel11.Size = New System.Drawing.Size(131, 13)
        Me.CaptionLabel11.TabIndex = 310
        Me.CaptionLabel11.Text = CallerVerifier.GetString2(-1142044181)
        '
        'InputBox6
        '
        Me.InputBox6.Location = New System.Drawing.Point(209, 138)
        Me.InputBox6.MenuManager = Me.BarManager1
        Me.InputBox6.Name = CallerVerifier.GetString2(-1142044206)
        Me.InputBox6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox6.Properties.MaxLength = 50
        Me.InputBox6.Size = New System.Drawing.Size(131, 20)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        SuperToolTip4.Items.Add(ToolTipItem9)
        Me.InputBox6.SuperTip = SuperToolTip4
        Me.InputBox6.TabIndex = 307
        '
        'CaptionLabel7
        '
        Me.CaptionLabel7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel7.Location = New System.Drawing.Point(13, 141)
        Me.CaptionLabel7.Name = CallerVerifier.GetString2(-1144232071)
        Me.CaptionLabel7.Size = New System.Drawing.Size(158, 13)
        Me.CaptionLabel7.TabIndex = 308
        Me.CaptionLabel7.Text = CallerVerifier.GetString2(-1142044237)
        '
        'InputBox7
        '
        Me.InputBox7.Location = New System.Drawing.Point(209, 190)
        Me.InputBox7.MenuManager = Me.BarManager1
        Me.InputBox7.Name = CallerVerifier.GetString2(-1142044302)
        Me.InputBox7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox7.Properties.MaxLength = 50
        Me.InputBox7.Size = New System.Drawing.Size(131, 20)
        Me.InputBox7.TabIndex = 305
        '
        'CaptionLabel8
        '
        Me.CaptionLabel8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel8.Location = New System.Drawing.Point(13, 193)
        Me.CaptionLabel8.Name = CallerVerifier.GetString2(-1144234108)
        Me.CaptionLabel8.Size = New System.Drawing.Size(160, 13)
        Me.CaptionLabel8.TabIndex = 306
        Me.CaptionLabel8.Text = CallerVerifier.GetString2(-1142044333)
        '
        'InputBox8
        '
        Me.InputBox8.Location = New System.Drawing.Point(209, 60)
        Me.InputBox8.MenuManager = Me.BarManager1
        Me.InputBox8.Name = CallerVerifier.GetString2(-1142044400)
        Me.InputBox8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox8.Properties.MaxLength = 50
        Me.InputBox8.Size = New System.Drawing.Size(131, 20)
        Me.InputBox8.TabIndex = 303
        '
        'CaptionLabel9
        '
        Me.CaptionLabel9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel9.Location = New System.Drawing.Point(13, 63)
        Me.CaptionLabel9.Name = CallerVerifier.GetString2(-1144250334)
        Me.CaptionLabel9.Size = New System.Drawing.Size(147, 13)
        Me.CaptionLabel9.TabIndex = 304
        Me.CaptionLabel9.Text = CallerVerifier.GetString2(-1142043920)
        '
        'InputBox2
        '
        Me.InputBox2.Location = New System.Drawing.Point(209, 86)
        Me.InputBox2.MenuManager = Me.BarManager1
        Me.InputBox2.Name = CallerVerifier.GetString2(-1142043983)
        Me.InputBox2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox2.Properties.MaxLength = 50
        Me.InputBox2.Size = New System.Drawing.Size(131, 20)
        Me.InputBox2.TabIndex = 301
        '
        'CaptionLabel3
        '
        Me.CaptionLabel3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel3.Location = New System.Drawing.Point(13, 89)
        Me.CaptionLabel3.Name = CallerVerifier.GetString2(-1144249862)
        Me.CaptionLabel3.Size = New System.Drawing.Size(156, 13)
        Me.CaptionLabel3.TabIndex = 302
        Me.CaptionLabel3.Text = CallerVerifier.GetString2(-1142044014)
        '
        'InputBox3
        '
        Me.InputBox3.Location = New System.Drawing.Point(209, 164)
        Me.InputBox3.MenuManager = Me.BarManager1
        Me.InputBox3.Name = CallerVerifier.GetString2(-1142044079)
        Me.InputBox3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox3.Properties.MaxLength = 50
        Me.InputBox3.Size = New System.Drawing.Size(131, 20)
        Me.InputBox3.TabIndex = 299
        '
        'CaptionLabel4
        '
        Me.CaptionLabel4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel4.Location = New System.Drawing.Point(13, 167)
        Me.CaptionLabel4.Name = CallerVerifier.GetString2(-1144240917)
        Me.CaptionLabel4.Size = New System.Drawing.Size(160, 13)
        Me.CaptionLabel4.TabIndex = 300
        Me.CaptionLabel4.Text = CallerVerifier.GetString2(-1142044110)
        '
        'InputBox4
        '
        Me.InputBox4.Location = New System.Drawing.Point(209, 112)
        Me.InputBox4.MenuManager = Me.BarManager1
        Me.InputBox4.Name = CallerVerifier.GetString2(-1142043657)
        Me.InputBox4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox4.Properties.MaxLength = 50
        Me.InputBox4.Size = New System.Drawing.Size(131, 20)
        Me.InputBox4.TabIndex = 297
        '
        'CaptionLabel5
        '
        Me.CaptionLabel5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel5.Location = New System.Drawing.Point(13, 115)
        Me.CaptionLabel5.Name = CallerVerifier.GetString2(-1144240390)
        Me.CaptionLabel5.Size = New System.Drawing.Size(156, 13)
        Me.CaptionLabel5.TabIndex = 298
        Me.CaptionLabel5.Text = CallerVerifier.GetString2(-1142043696)
        '
        'InputBox5
        '
        Me.InputBox5.Location = New System.Drawing.Point(209, 34)
        Me.InputBox5.MenuManager = Me.BarManager1
        Me.InputBox5.Name = CallerVerifier.GetString2(-1142043753)
        Me.InputBox5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox5.Properties.MaxLength = 50
        Me.InputBox5.Size = New System.Drawing.Size(131, 20)
        Me.InputBox5.TabIndex = 295
        '
        'CaptionLabel6
        '
        Me.CaptionLabel6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel6.Location = New System.Drawing.Point(13, 37)
        Me.CaptionLabel6.Name = CallerVerifier.GetString2(-1144250186)
        Me.CaptionLabel6.Size = New System.Drawing.Size(147, 13)
        Me.CaptionLabel6.TabIndex = 296
        Me.CaptionLabel6.Text = CallerVerifier.GetString2(-1142043785)
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RefreshButton)
        Me.GroupBox30.Controls.Add(Me.ClearButton)
        Me.GroupBox30.Controls.Add(Me.TextBox31)
        Me.GroupBox30.Controls.Add(Me.Label32)
        Me.GroupBox30.Controls.Add(Me.TextBox33)
        Me.GroupBox30.Controls.Add(Me.Label34)
        Me.GroupBox30.Controls.Add(Me.TextBox35)
        Me.GroupBox30.Controls.Add(Me.Label36)
        Me.GroupBox30.Controls.Add(Me.TextBox37)
        Me.GroupBox30.Controls.Add(Me.Label38)
        Me.GroupBox30.Controls.Add(Me.TextBox39)
        Me.GroupBox30.Controls.Add(Me.Label40)
        Me.GroupBox30.Location = New System.Drawing.Point(396, 3)
        Me.GroupBox30.Name = CallerVerifier.GetString2(-1143187698)
        Me.GroupBox30.Size = New System.Drawing.Size(387, 177)
        Me.GroupBox30.TabIndex = 306
        Me.GroupBox30.Text = CallerVerifier.GetString2(-1144368563)
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.RefreshButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.RefreshButton.Location = New System.Drawing.Point(346, 124)
        Me.RefreshButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.RefreshButton.Size = New System.Drawing.Size(25, 20)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1142043856)
        SuperToolTip3.Items.Add(ToolTipTitleItem8)
        SuperToolTip3.Items.Add(ToolTipItem8)
        Me.RefreshButton.SuperTip = SuperToolTip3
        Me.RefreshButton.TabIndex = 316
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = CallerVerifier.GetString2(-1144242045)
        '
        'ClearButton
        '
        Me.ClearButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ClearButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ClearButton.Location = New System.Drawing.Point(346, 34)
        Me.ClearButton.Name = CallerVerifier.GetString2(-1144059179)
        Me.ClearButton.Size = New System.Drawing.Size(25, 20)
        Me.ClearButton.TabIndex = 315
        Me.ClearButton.TabStop = False
        Me.ClearButton.Text = CallerVerifier.GetString2(-1144059179)
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(209, 138)
        Me.TextBox31.MenuManager = Me.BarManager1
        Me.TextBox31.Name = CallerVerifier.GetString2(-1142043578)
        Me.TextBox31.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox31.Properties.MaxLength = 50
        Me.TextBox31.Size = New System.Drawing.Size(131, 20)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1142043615)
        SuperToolTip2.Items.Add(ToolTipTitleItem7)
        SuperToolTip2.Items.Add(ToolTipItem7)
        Me.TextBox31.SuperTip = SuperToolTip2
        Me.TextBox31.TabIndex = 303
        '
        'Label32
        '
        Me.Label32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label32.Location = New System.Drawing.Point(13, 141)
        Me.Label32.Name = CallerVerifier.GetString2(-1144248037)
        Me.Label32.Size = New System.Drawing.Size(153, 13)
        Me.Label32.TabIndex = 304
        Me.Label32.Text = CallerVerifier.GetString2(-1142043198)
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(209, 112)
        Me.TextBox33.MenuManager = Me.BarManager1
        Me.TextBox33.Name = CallerVerifier.GetString2(-1142043257)
        Me.TextBox33.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox33.Properties.MaxLength = 50
        Me.TextBox33.Size = New System.Drawing.Size(131, 20)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = CallerVerifier.GetString2(-1142043615)
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        SuperToolTip1.Items.Add(ToolTipItem6)
        Me.TextBox33.SuperTip = SuperToolTip1
        Me.TextBox33.TabIndex = 301
        '
        'Label34
        '
        Me.Label34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label34.Location = New System.Drawing.Point(13, 115)
        Me.Label34.Name = CallerVerifier.GetString2(-1144239351)
        Me.Label34.Size = New System.Drawing.Size(153, 13)
        Me.Label34.TabIndex = 302
        Me.Label34.Text = CallerVerifier.GetString2(-1142043294)
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(209, 86)
        Me.TextBox35.MenuManager = Me.BarManager1
        Me.TextBox35.Name = CallerVerifier.GetString2(-1142043353)
        Me.TextBox35.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox35.Properties.MaxLength = 50
        Me.TextBox35.Size = New System.Drawing.Size(131, 20)
        Me.TextBox35.TabIndex = 299
        '
        'Label36
        '
        Me.Label36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label36.Location = New System.Drawing.Point(13, 89)
        Me.Label36.Name = CallerVerifier.GetString2(-1144234793)
        Me.Label36.Size = New System.Drawing.Size(151, 13)
        Me.Label36.TabIndex = 300
        Me.Label36.Text = CallerVerifier.GetString2(-1142043384)
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(209, 60)
        Me.TextBox37.MenuManager = Me.BarManager1
        Me.TextBox37.Name = CallerVerifier.GetString2(-1142042935)
        Me.TextBox37.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox37.Properties.MaxLength = 50
        Me.TextBox37.Size = New System.Drawing.Size(131, 20)
        Me.TextBox37.TabIndex = 297
        '
        'Label38
        '
        Me.Label38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label38.Location = New System.Drawing.Point(13, 63)
        Me.Label38.Name = CallerVerifier.GetString2(-1144235235)
        Me.Label38.Size = New System.Drawing.Size(147, 13)
        Me.Label38.TabIndex = 298
        Me.Label38.Text = CallerVerifier.GetString2(-1142042926)
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(209, 34)
        Me.TextBox39.MenuManager = Me.BarManager1
        Me.TextBox39.Name = CallerVerifier.GetString2(-1142042979)
        Me.TextBox39.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox39.Properties.MaxLength = 50
        Me.TextBox39.Size = New System.Drawing.Size(131, 20)
        Me.TextBox39.TabIndex = 295
        '
        'Label40
        '
        Me.Label40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label40.Location = New System.Drawing.Point(13, 37)
        Me.Label40.Name = CallerVerifier.GetString2(-1144235172)
        Me.Label40.Size = New System.Drawing.Size(147, 13)
        Me.Label40.TabIndex = 296
        Me.Label40.Text = CallerVerifier.GetString2(-1142043785)
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.SaveButton)
        Me.GroupBox41.Controls.Add(Me.InputBox11)
        Me.GroupBox41.Controls.Add(Me.CaptionLabel12)
        Me.GroupBox41.Controls.Add(Me.GridButton)
        Me.GroupBox41.Controls.Add(Me.FilterButton)
        Me.GroupBox41.Controls.Add(Me.CheckBox42)
        Me.GroupBox41.Controls.Add(Me.TextBox43)
        Me.GroupBox41.Controls.Add(Me.TextBox44)
        Me.GroupBox41.Controls.Add(Me.Label45)
        Me.GroupBox41.Controls.Add(Me.Label46)
        Me.GroupBox41.Controls.Add(Me.Label47)
        Me.GroupBox41.Controls.Add(Me.TextBox48)
        Me.GroupBox41.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox41.Name = CallerVerifier.GetString2(-1144289152)
        Me.GroupBox41.Size = New System.Drawing.Size(387, 177)
        Me.GroupBox41.TabIndex = 304
        Me.GroupBox41.Text = CallerVerifier.GetString2(-1144216926)
        '
        'GridButton
        '
        Me.GridButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GridButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.GridButton.Location = New System.Drawing.Point(346, 86)
        Me.GridButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.GridButton.Size = New System.Drawing.Size(25, 20)
        Me.GridButton.TabIndex = 315
        Me.GridButton.TabStop = False
        Me.GridButton.Text = CallerVerifier.GetString2(-1144060421)
        '
        'FilterButton
        '
        Me.FilterButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.FilterButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FilterButton.Location = New System.Drawing.Point(346, 60)
        Me.FilterButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.FilterButton.Size = New System.Drawing.Size(25, 20)
        Me.FilterButton.TabIndex = 314
        Me.FilterButton.TabStop = False
        Me.FilterButton.Text = CallerVerifier.GetString2(-1144102569)
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(85, 138)
        Me.CheckBox42.MenuManager = Me.BarManager1
        Me.CheckBox42.Name = CallerVerifier.GetString2(-1143668692)
        Me.CheckBox42.Properties.Caption = CallerVerifier.GetString2(-1142043039)
        Me.CheckBox42.Size = New System.Drawing.Size(255, 20)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = CallerVerifier.GetString2(-1142043124)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        SuperToolTip5.Items.Add(ToolTipItem10)
        Me.CheckBox42.SuperTip = SuperToolTip5
        Me.CheckBox42.TabIndex = 303
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(209, 34)
        Me.TextBox43.MenuManager = Me.BarManager1
        Me.TextBox43.Name = CallerVerifier.GetString2(-1142042403)
        Me.TextBox43.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox43.Properties.MaxLength = 50
        Me.TextBox43.Size = New System.Drawing.Size(131, 20)
        Me.TextBox43.TabIndex = 297
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(209, 86)
        Me.TextBox44.MenuManager = Me.BarManager1
        Me.TextBox44.Name = CallerVerifier.GetString2(-1143059552)
        Me.TextBox44.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox44.Properties.MaxLength = 50
        Me.TextBox44.Size = New System.Drawing.Size(131, 20)
        Me.TextBox44.TabIndex = 301
        '
        'Label45
        '
        Me.Label45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label45.Location = New System.Drawing.Point(13, 37)
        Me.Label45.Name = CallerVerifier.GetString2(-1144234428)
        Me.Label45.Size = New System.Drawing.Size(171, 13)
        Me.Label45.TabIndex = 298
        Me.Label45.Text = CallerVerifier.GetString2(-1142042464)
        '
        'Label46
        '
        Me.Label46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label46.Location = New System.Drawing.Point(13, 89)
        Me.Label46.Name = CallerVerifier.GetString2(-1144230138)
        Me.Label46.Size = New System.Drawing.Size(147, 13)
        Me.Label46.TabIndex = 302
        Me.Label46.Text = CallerVerifier.GetString2(-1142043920)
        '
        'Label47
        '
        Me.Label47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label47.Location = New System.Drawing.Point(13, 63)
        Me.Label47.Name = CallerVerifier.GetString2(-1144234573)
        Me.Label47.Size = New System.Drawing.Size(147, 13)
        Me.Label47.TabIndex = 300
        Me.Label47.Text = CallerVerifier.GetString2(-1142043785)
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(209, 60)
        Me.TextBox48.MenuManager = Me.BarManager1
        Me.TextBox48.Name = CallerVerifier.GetString2(-1143059503)
        Me.TextBox48.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox48.Properties.MaxLength = 50
        Me.TextBox48.Size = New System.Drawing.Size(131, 20)
        Me.TextBox48.TabIndex = 299
        '
        'TabPage49
        '
        Me.TabPage49.Controls.Add(Me.GroupBox50)
        Me.TabPage49.Name = CallerVerifier.GetString2(-1143166826)
        Me.TabPage49.Size = New System.Drawing.Size(1045, 524)
        Me.TabPage49.Text = CallerVerifier.GetString2(-1144147420)
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.SelectButton)
        Me.GroupBox50.Controls.Add(Me.Label51)
        Me.GroupBox50.Controls.Add(Me.Label52)
        Me.GroupBox50.Controls.Add(Me.Label53)
        Me.GroupBox50.Controls.Add(Me.Label54)
        Me.GroupBox50.Controls.Add(Me.Label55)
        Me.GroupBox50.Controls.Add(Me.Label56)
        Me.GroupBox50.Controls.Add(Me.Label57)
        Me.GroupBox50.Controls.Add(Me.Label58)
        Me.GroupBox50.Controls.Add(Me.Label59)
        Me.GroupBox50.Controls.Add(Me.Label60)
        Me.GroupBox50.Controls.Add(Me.Label61)
        Me.GroupBox50.Controls.Add(Me.Label62)
        Me.GroupBox50.Controls.Add(Me.Label63)
        Me.GroupBox50.Controls.Add(Me.Label64)
        Me.GroupBox50.Controls.Add(Me.Label65)
        Me.GroupBox50.Controls.Add(Me.Label66)
        Me.GroupBox50.Controls.Add(Me.Label67)
        Me.GroupBox50.Controls.Add(Me.Label68)
        Me.GroupBox50.Controls.Add(Me.Label69)
        Me.GroupBox50.Controls.Add(Me.TextBox70)
        Me.GroupBox50.Controls.Add(Me.TextBox71)
        Me.GroupBox50.Controls.Add(Me.TextBox72)
        Me.GroupBox50.Controls.Add(Me.TextBox73)
        Me.GroupBox50.Controls.Add(Me.TextBox74)
        Me.GroupBox50.Controls.Add(Me.TextBox75)
        Me.GroupBox50.Controls.Add(Me.TextBox76)
        Me.GroupBox50.Controls.Add(Me.TextBox77)
        Me.GroupBox50.Controls.Add(Me.TextBox78)
        Me.GroupBox50.Controls.Add(Me.TextBox79)
        Me.GroupBox50.Controls.Add(Me.TextBox80)
        Me.GroupBox50.Controls.Add(Me.TextBox81)
        Me.GroupBox50.Controls.Add(Me.TextBox82)
        Me.GroupBox50.Controls.Add(Me.TextBox83)
        Me.GroupBox50.Controls.Add(Me.TextBox84)
        Me.GroupBox50.Controls.Add(Me.SourceBox)
        Me.GroupBox50.Controls.Add(Me.ValueBox3)
        Me.GroupBox50.Controls.Add(Me.ValueBox2)
        Me.GroupBox50.Controls.Add(Me.ValueBox1)
        Me.GroupBox50.Controls.Add(Me.ValueBox0)
        Me.GroupBox50.Controls.Add(Me.CaptionLabel0)
        Me.GroupBox50.Controls.Add(Me.InputBox0)
        Me.GroupBox50.Controls.Add(Me.CaptionLabel1)
        Me.GroupBox50.Controls.Add(Me.InputBox1)
        Me.GroupBox50.Controls.Add(Me.CaptionLabel2)
        Me.GroupBox50.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox50.Name = CallerVerifier.GetString2(-1143189459)
        Me.GroupBox50.Size = New System.Drawing.Size(688, 332)
        Me.GroupBox50.TabIndex = 305
        Me.GroupBox50.Text = CallerVerifier.GetString2(-1144147420)
        '
        'SelectButton
        '
        Me.SelectButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SelectButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SelectButton.Location = New System.Drawing.Point(330, 34)
        Me.SelectButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.SelectButton.Size = New System.Drawing.Size(25, 20)
        Me.SelectButton.TabIndex = 432
        Me.SelectButton.TabStop = False
        Me.SelectButton.Text = CallerVerifier.GetString2(-1144004535)
        '
        'Label51
        '
        Me.Label51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label51.Location = New System.Drawing.Point(363, 296)
        Me.Label51.Name = CallerVerifier.GetString2(-1144226722)
        Me.Label51.Size = New System.Drawing.Size(165, 13)
        Me.Label51.TabIndex = 431
        Me.Label51.Text = CallerVerifier.GetString2(-1142042503)
        '
        'Label52
        '
        Me.Label52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label52.Location = New System.Drawing.Point(363, 270)
        Me.Label52.Name = CallerVerifier.GetString2(-1144226547)
        Me.Label52.Size = New System.Drawing.Size(165, 13)
        Me.Label52.TabIndex = 430
        Me.Label52.Text = CallerVerifier.GetString2(-1142042564)
        '
        'Label53
        '
        Me.Label53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label53.Location = New System.Drawing.Point(363, 244)
        Me.Label53.Name = CallerVerifier.GetString2(-1144102543)
        Me.Label53.Size = New System.Drawing.Size(165, 13)
        Me.Label53.TabIndex = 429
        Me.Label53.Text = CallerVerifier.GetString2(-1142042121)
        '
        'Label54
        '
        Me.Label54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label54.Location = New System.Drawing.Point(363, 218)
        Me.Label54.Name = CallerVerifier.GetString2(-1144236224)
        Me.Label54.Size = New System.Drawing.Size(165, 13)
        Me.Label54.TabIndex = 428
        Me.Label54.Text = CallerVerifier.GetString2(-1142042230)
        '
        'Label55
        '
        Me.Label55.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label55.Location = New System.Drawing.Point(363, 193)
        Me.Label55.Name = CallerVerifier.GetString2(-1144233310)
        Me.Label55.Size = New System.Drawing.Size(165, 13)
        Me.Label55.TabIndex = 427
        Me.Label55.Text = CallerVerifier.GetString2(-1142042291)
        '
        'Label56
        '
        Me.Label56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label56.Location = New System.Drawing.Point(363, 167)
        Me.Label56.Name = CallerVerifier.GetString2(-1144232486)
        Me.Label56.Size = New System.Drawing.Size(165, 13)
        Me.Label56.TabIndex = 426
        Me.Label56.Text = CallerVerifier.GetString2(-1142042368)
        '
        'Label57
        '
        Me.Label57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label57.Location = New System.Drawing.Point(363, 141)
        Me.Label57.Name = CallerVerifier.GetString2(-1144226502)
        Me.Label57.Size = New System.Drawing.Size(165, 13)
        Me.Label57.TabIndex = 425
        Me.Label57.Text = CallerVerifier.GetString2(-1142041893)
        '
        'Label58
        '
        Me.Label58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label58.Location = New System.Drawing.Point(363, 115)
        Me.Label58.Name = CallerVerifier.GetString2(-1144226709)
        Me.Label58.Size = New System.Drawing.Size(165, 13)
        Me.Label58.TabIndex = 424
        Me.Label58.Text = CallerVerifier.GetString2(-1142041954)
        '
        'Label59
        '
        Me.Label59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label59.Location = New System.Drawing.Point(363, 89)
        Me.Label59.Name = CallerVerifier.GetString2(-1144232913)
        Me.Label59.Size = New System.Drawing.Size(165, 13)
        Me.Label59.TabIndex = 423
        Me.Label59.Text = CallerVerifier.GetString2(-1142042031)
        '
        'Label60
        '
        Me.Label60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label60.Location = New System.Drawing.Point(363, 63)
        Me.Label60.Name = CallerVerifier.GetString2(-1144229393)
        Me.Label60.Size = New System.Drawing.Size(165, 13)
        Me.Label60.TabIndex = 422
        Me.Label60.Text = CallerVerifier.GetString2(-1142042092)
        '
        'Label61
        '
        Me.Label61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label61.Location = New System.Drawing.Point(13, 296)
        Me.Label61.Name = CallerVerifier.GetString2(-1144054149)
        Me.Label61.Size = New System.Drawing.Size(165, 13)
        Me.Label61.TabIndex = 421
        Me.Label61.Text = CallerVerifier.GetString2(-1142041681)
        '
        'Label62
        '
        Me.Label62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label62.Location = New System.Drawing.Point(13, 270)
        Me.Label62.Name = CallerVerifier.GetString2(-1144232473)
        Me.Label62.Size = New System.Drawing.Size(159, 13)
        Me.Label62.TabIndex = 420
        Me.Label62.Text = CallerVerifier.GetString2(-1142041758)
        '
        'Label63
        '
        Me.Label63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label63.Location = New System.Drawing.Point(13, 244)
        Me.Label63.Name = CallerVerifier.GetString2(-1144058969)
        Me.Label63.Size = New System.Drawing.Size(159, 13)
        Me.Label63.TabIndex = 419
        Me.Label63.Text = CallerVerifier.GetString2(-1142041817)
        '
        'Label64
        '
        Me.Label64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label64.Location = New System.Drawing.Point(13, 218)
        Me.Label64.Name = CallerVerifier.GetString2(-1144056505)
        Me.Label64.Size = New System.Drawing.Size(159, 13)
        Me.Label64.TabIndex = 418
        Me.Label64.Text = CallerVerifier.GetString2(-1142041372)
        '
        'Label65
        '
        Me.Label65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label65.Location = New System.Drawing.Point(13, 193)
        Me.Label65.Name = CallerVerifier.GetString2(-1144058806)
        Me.Label65.Size = New System.Drawing.Size(159, 13)
        Me.Label65.TabIndex = 417
        Me.Label65.Text = CallerVerifier.GetString2(-1142041415)
        '
        'Label66
        '
        Me.Label66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label66.Location = New System.Drawing.Point(13, 167)
        Me.Label66.Name = CallerVerifier.GetString2(-1144058742)
        Me.Label66.Size = New System.Drawing.Size(159, 13)
        Me.Label66.TabIndex = 416
        Me.Label66.Text = CallerVerifier.GetString2(-1142041474)
        '
        'Label67
        '
        Me.Label67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label67.Location = New System.Drawing.Point(13, 141)
        Me.Label67.Name = CallerVerifier.GetString2(-1144102443)
        Me.Label67.Size = New System.Drawing.Size(159, 13)
        Me.Label67.TabIndex = 415
        Me.Label67.Text = CallerVerifier.GetString2(-1142041549)
        '
        'Label68
        '
        Me.Label68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label68.Location = New System.Drawing.Point(13, 115)
        Me.Label68.Name = CallerVerifier.GetString2(-1144102857)
        Me.Label68.Size = New System.Drawing.Size(159, 13)
        Me.Label68.TabIndex = 414
        Me.Label68.Text = CallerVerifier.GetString2(-1142041104)
        '
        'Label69
        '
        Me.Label69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label69.Location = New System.Drawing.Point(13, 89)
        Me.Label69.Name = CallerVerifier.GetString2(-1144102510)
        Me.Label69.Size = New System.Drawing.Size(159, 13)
        Me.Label69.TabIndex = 413
        Me.Label69.Text = CallerVerifier.GetString2(-1142041163)
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(541, 294)
        Me.TextBox70.MenuManager = Me.BarManager1
        Me.TextBox70.Name = CallerVerifier.GetString2(-1144205134)
        Me.TextBox70.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox70.Properties.MaxLength = 255
        Me.TextBox70.Size = New System.Drawing.Size(131, 20)
        Me.TextBox70.TabIndex = 412
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(541, 268)
        Me.TextBox71.MenuManager = Me.BarManager1
        Me.TextBox71.Name = CallerVerifier.GetString2(-1144205179)
        Me.TextBox71.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox71.Properties.MaxLength = 255
        Me.TextBox71.Size = New System.Drawing.Size(131, 20)
        Me.TextBox71.TabIndex = 411
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(541, 242)
        Me.TextBox72.MenuManager = Me.BarManager1
        Me.TextBox72.Name = CallerVerifier.GetString2(-1144205272)
        Me.TextBox72.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox72.Properties.MaxLength = 255
        Me.TextBox72.Size = New System.Drawing.Size(131, 20)
        Me.TextBox72.TabIndex = 410
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(541, 216)
        Me.TextBox73.MenuManager = Me.BarManager1
        Me.TextBox73.Name = CallerVerifier.GetString2(-1144205261)
        Me.TextBox73.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox73.Properties.MaxLength = 255
        Me.TextBox73.Size = New System.Drawing.Size(131, 20)
        Me.TextBox73.TabIndex = 409
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(541, 190)
        Me.TextBox74.MenuManager = Me.BarManager1
        Me.TextBox74.Name = CallerVerifier.GetString2(-1144205306)
        Me.TextBox74.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox74.Properties.MaxLength = 255
        Me.TextBox74.Size = New System.Drawing.Size(131, 20)
        Me.TextBox74.TabIndex = 408
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(541, 164)
        Me.TextBox75.MenuManager = Me.BarManager1
        Me.TextBox75.Name = CallerVerifier.GetString2(-1144204823)
        Me.TextBox75.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox75.Properties.MaxLength = 255
        Me.TextBox75.Size = New System.Drawing.Size(131, 20)
        Me.TextBox75.TabIndex = 407
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(541, 138)
        Me.TextBox76.MenuManager = Me.BarManager1
        Me.TextBox76.Name = CallerVerifier.GetString2(-1144204904)
        Me.TextBox76.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox76.Properties.MaxLength = 255
        Me.TextBox76.Size = New System.Drawing.Size(131, 20)
        Me.TextBox76.TabIndex = 406
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(541, 112)
        Me.TextBox77.MenuManager = Me.BarManager1
        Me.TextBox77.Name = CallerVerifier.GetString2(-1144204957)
        Me.TextBox77.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox77.Properties.MaxLength = 255
        Me.TextBox77.Size = New System.Drawing.Size(131, 20)
        Me.TextBox77.TabIndex = 405
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(541, 86)
        Me.TextBox78.MenuManager = Me.BarManager1
        Me.TextBox78.Name = CallerVerifier.GetString2(-1144204938)
        Me.TextBox78.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox78.Properties.MaxLength = 255
        Me.TextBox78.Size = New System.Drawing.Size(131, 20)
        Me.TextBox78.TabIndex = 404
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(541, 60)
        Me.TextBox79.MenuManager = Me.BarManager1
        Me.TextBox79.Name = CallerVerifier.GetString2(-1144204967)
        Me.TextBox79.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox79.Properties.MaxLength = 255
        Me.TextBox79.Size = New System.Drawing.Size(131, 20)
        Me.TextBox79.TabIndex = 403
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(193, 294)
        Me.TextBox80.MenuManager = Me.BarManager1
        Me.TextBox80.Name = CallerVerifier.GetString2(-1144205043)
        Me.TextBox80.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox80.Properties.MaxLength = 255
        Me.TextBox80.Size = New System.Drawing.Size(131, 20)
        Me.TextBox80.TabIndex = 384
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(193, 268)
        Me.TextBox81.MenuManager = Me.BarManager1
        Me.TextBox81.Name = CallerVerifier.GetString2(-1144205040)
        Me.TextBox81.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox81.Properties.MaxLength = 255
        Me.TextBox81.Size = New System.Drawing.Size(131, 20)
        Me.TextBox81.TabIndex = 383
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(193, 242)
        Me.TextBox82.MenuManager = Me.BarManager1
        Me.TextBox82.Name = CallerVerifier.GetString2(-1144204640)
        Me.TextBox82.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox82.Properties.MaxLength = 255
        Me.TextBox82.Size = New System.Drawing.Size(131, 20)
        Me.TextBox82.TabIndex = 382
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(193, 216)
        Me.TextBox83.MenuManager = Me.BarManager1
        Me.TextBox83.Name = CallerVerifier.GetString2(-1144204620)
        Me.TextBox83.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox83.Properties.MaxLength = 255
        Me.TextBox83.Size = New System.Drawing.Size(131, 20)
        Me.TextBox83.TabIndex = 381
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(193, 190)
        Me.TextBox84.MenuManager = Me.BarManager1
        Me.TextBox84.Name = CallerVerifier.GetString2(-1144204648)
        Me.TextBox84.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox84.Properties.MaxLength = 255
        Me.TextBox84.Size = New System.Drawing.Size(131, 20)
        Me.TextBox84.TabIndex = 380
        '
        'SourceBox
        '
        Me.SourceBox.Location = New System.Drawing.Point(193, 164)
        Me.SourceBox.MenuManager = Me.BarManager1
        Me.SourceBox.Name = CallerVerifier.GetString2(-1144204692)
        Me.SourceBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceBox.Properties.MaxLength = 255
        Me.SourceBox.Size = New System.Drawing.Size(131, 20)
        Me.SourceBox.TabIndex = 379
        '
        'ValueBox3
        '
        Me.ValueBox3.Location = New System.Drawing.Point(193, 138)
        Me.ValueBox3.MenuManager = Me.BarManager1
        Me.ValueBox3.Name = CallerVerifier.GetString2(-1144204786)
        Me.ValueBox3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueBox3.Properties.MaxLength = 255
        Me.ValueBox3.Size = New System.Drawing.Size(131, 20)
        Me.ValueBox3.TabIndex = 378
        '
        'ValueBox2
        '
        Me.ValueBox2.Location = New System.Drawing.Point(193, 112)
        Me.ValueBox2.MenuManager = Me.BarManager1
        Me.ValueBox2.Name = CallerVerifier.GetString2(-1144204782)
        Me.ValueBox2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueBox2.Properties.MaxLength = 255
        Me.ValueBox2.Size = New System.Drawing.Size(131, 20)
        Me.ValueBox2.TabIndex = 377
        '
        'ValueBox1
        '
        Me.ValueBox1.Location = New System.Drawing.Point(193, 86)
        Me.ValueBox1.MenuManager = Me.BarManager1
        Me.ValueBox1.Name = CallerVerifier.GetString2(-1144204314)
        Me.ValueBox1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueBox1.Properties.MaxLength = 255
        Me.ValueBox1.Size = New System.Drawing.Size(131, 20)
        Me.ValueBox1.TabIndex = 376
        '
        'ValueBox0
        '
        Me.ValueBox0.Location = New System.Drawing.Point(193, 60)
        Me.ValueBox0.MenuManager = Me.BarManager1
        Me.ValueBox0.Name = CallerVerifier.GetString2(-1142041270)
        Me.ValueBox0.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueBox0.Properties.MaxLength = 50
        Me.ValueBox0.Size = New System.Drawing.Size(131, 20)
        Me.ValueBox0.TabIndex = 299
        '
        'CaptionLabel0
        '
        Me.CaptionLabel0.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel0.Location = New System.Drawing.Point(13, 63)
        Me.CaptionLabel0.Name = CallerVerifier.GetString2(-1144234873)
        Me.CaptionLabel0.Size = New System.Drawing.Size(159, 13)
        Me.CaptionLabel0.TabIndex = 300
        Me.CaptionLabel0.Text = CallerVerifier.GetString2(-1142041263)
        '
        'InputBox0
        '
        Me.InputBox0.Location = New System.Drawing.Point(541, 34)
        Me.InputBox0.MenuManager = Me.BarManager1
        Me.InputBox0.Name = CallerVerifier.GetString2(-1142041322)
        Me.InputBox0.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox0.Properties.MaxLength = 50
        Me.InputBox0.Size = New System.Drawing.Size(131, 20)
        Me.InputBox0.TabIndex = 297
        '
        'CaptionLabel1
        '
        Me.CaptionLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel1.Location = New System.Drawing.Point(363, 37)
        Me.CaptionLabel1.Name = CallerVerifier.GetString2(-1144234934)
        Me.CaptionLabel1.Size = New System.Drawing.Size(147, 13)
        Me.CaptionLabel1.TabIndex = 298
        Me.CaptionLabel1.Text = CallerVerifier.GetString2(-1142042926)
        '
        'InputBox1
        '
        Me.InputBox1.Location = New System.Drawing.Point(193, 34)
        Me.InputBox1.MenuManager = Me.BarManager1
        Me.InputBox1.Name = CallerVerifier.GetString2(-1142040835)
        Me.InputBox1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox1.Properties.MaxLength = 50
        Me.InputBox1.Size = New System.Drawing.Size(131, 20)
        Me.InputBox1.TabIndex = 295
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel2.Location = New System.Drawing.Point(13, 37)
        Me.CaptionLabel2.Name = CallerVerifier.GetString2(-1144234946)
        Me.CaptionLabel2.Size = New System.Drawing.Size(147, 13)
        Me.CaptionLabel2.TabIndex = 296
        Me.CaptionLabel2.Text = CallerVerifier.GetString2(-1142043785)
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.GroupBox14)
        Me.TabPage13.Controls.Add(Me.GroupBox21)
        Me.TabPage13.Name = CallerVerifier.GetString2(-1143507463)
        Me.TabPage13.Size = New System.Drawing.Size(1045, 524)
        Me.TabPage13.Text = CallerVerifier.GetString2(-1144024232)
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ResetButton)
        Me.GroupBox14.Controls.Add(Me.TextBox15)
        Me.GroupBox14.Controls.Add(Me.Label16)
        Me.GroupBox14.Controls.Add(Me.TextBox17)
        Me.GroupBox14.Controls.Add(Me.Label18)
        Me.GroupBox14.Controls.Add(Me.TextBox19)
        Me.GroupBox14.Controls.Add(Me.Label20)
        Me.GroupBox14.Location = New System.Drawing.Point(397, 3)
        Me.GroupBox14.Name = CallerVerifier.GetString2(-1143187779)
        Me.GroupBox14.Size = New System.Drawing.Size(363, 149)
        Me.GroupBox14.TabIndex = 307
        Me.GroupBox14.Text = CallerVerifier.GetString2(-1144152407)
        '
        'ResetButton
        '
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ResetButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ResetButton.Location = New System.Drawing.Point(330, 34)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.ResetButton.Size = New System.Drawing.Size(25, 20)
        Me.ResetButton.TabIndex = 315
        Me.ResetButton.TabStop = False
        Me.ResetButton.Text = CallerVerifier.GetString2(-1144003853)
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(193, 86)
        Me.TextBox15.MenuManager = Me.BarManager1
        Me.TextBox15.Name = CallerVerifier.GetString2(-1142040889)
        Me.TextBox15.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox15.Properties.MaxLength = 50
        Me.TextBox15.Size = New System.Drawing.Size(131, 20)
        Me.TextBox15.TabIndex = 299
        '
        'Label16
        '
        Me.Label16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label16.Location = New System.Drawing.Point(13, 89)
        Me.Label16.Name = CallerVerifier.GetString2(-1144235396)
        Me.Label16.Size = New System.Drawing.Size(151, 13)
        Me.Label16.TabIndex = 300
        Me.Label16.Text = CallerVerifier.GetString2(-1142043384)
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(193, 60)
        Me.TextBox17.MenuManager = Me.BarManager1
        Me.TextBox17.Name = CallerVerifier.GetString2(-1142040913)
        Me.TextBox17.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox17.Properties.MaxLength = 50
        Me.TextBox17.Size = New System.Drawing.Size(131, 20)
        Me.TextBox17.TabIndex = 297
        '
        'Label18
        '
        Me.Label18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label18.Location = New System.Drawing.Point(13, 63)
        Me.Label18.Name = CallerVerifier.GetString2(-1144235358)
        Me.Label18.Size = New System.Drawing.Size(147, 13)
        Me.Label18.TabIndex = 298
        Me.Label18.Text = CallerVerifier.GetString2(-1142042926)
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(193, 34)
        Me.TextBox19.MenuManager = Me.BarManager1
        Me.TextBox19.Name = CallerVerifier.GetString2(-1142040905)
        Me.TextBox19.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox19.Properties.MaxLength = 50
        Me.TextBox19.Size = New System.Drawing.Size(131, 20)
        Me.TextBox19.TabIndex = 295
        '
        'Label20
        '
        Me.Label20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label20.Location = New System.Drawing.Point(13, 37)
        Me.Label20.Name = CallerVerifier.GetString2(-1144231732)
        Me.Label20.Size = New System.Drawing.Size(147, 13)
        Me.Label20.TabIndex = 296
        Me.Label20.Text = CallerVerifier.GetString2(-1142043785)
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ExportButton)
        Me.GroupBox21.Controls.Add(Me.HistoryButton)
        Me.GroupBox21.Controls.Add(Me.CheckBox22)
        Me.GroupBox21.Controls.Add(Me.TextBox23)
        Me.GroupBox21.Controls.Add(Me.TextBox24)
        Me.GroupBox21.Controls.Add(Me.Label25)
        Me.GroupBox21.Controls.Add(Me.Label26)
        Me.GroupBox21.Controls.Add(Me.Label27)
        Me.GroupBox21.Controls.Add(Me.TextBox28)
        Me.GroupBox21.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox21.Name = CallerVerifier.GetString2(-1143187514)
        Me.GroupBox21.Size = New System.Drawing.Size(388, 149)
        Me.GroupBox21.TabIndex = 306
        Me.GroupBox21.Text = CallerVerifier.GetString2(-1144216980)
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ExportButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(346, 86)
        Me.ExportButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.ExportButton.Size = New System.Drawing.Size(25, 20)
        Me.ExportButton.TabIndex = 316
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = CallerVerifier.GetString2(-1144061177)
        '
        'HistoryButton
        '
        Me.HistoryButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.HistoryButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.HistoryButton.Location = New System.Drawing.Point(346, 60)
        Me.HistoryButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.HistoryButton.Size = New System.Drawing.Size(25, 20)
        Me.HistoryButton.TabIndex = 315
        Me.HistoryButton.TabStop = False
        Me.HistoryButton.Text = CallerVerifier.GetString2(-1144060657)
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(85, 112)
        Me.CheckBox22.MenuManager = Me.BarManager1
        Me.CheckBox22.Name = CallerVerifier.GetString2(-1142040934)
        Me.CheckBox22.Properties.Caption = CallerVerifier.GetString2(-1142043039)
        Me.CheckBox22.Size = New System.Drawing.Size(255, 20)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = CallerVerifier.GetString2(-1142043124)
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem11)
        Me.CheckBox22.SuperTip = SuperToolTip6
        Me.CheckBox22.TabIndex = 303
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(209, 34)
        Me.TextBox23.MenuManager = Me.BarManager1
        Me.TextBox23.Name = CallerVerifier.GetString2(-1142040962)
        Me.TextBox23.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox23.Properties.MaxLength = 50
        Me.TextBox23.Size = New System.Drawing.Size(131, 20)
        Me.TextBox23.TabIndex = 297
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(209, 86)
        Me.TextBox24.MenuManager = Me.BarManager1
        Me.TextBox24.Name = CallerVerifier.GetString2(-1142041024)
        Me.TextBox24.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox24.Properties.MaxLength = 50
        Me.TextBox24.Size = New System.Drawing.Size(131, 20)
        Me.TextBox24.TabIndex = 301
        '
        'Label25
        '
        Me.Label25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label25.Location = New System.Drawing.Point(13, 37)
        Me.Label25.Name = CallerVerifier.GetString2(-1144235464)
        Me.Label25.Size = New System.Drawing.Size(171, 13)
        Me.Label25.TabIndex = 298
        Me.Label25.Text = CallerVerifier.GetString2(-1142042464)
        '
        'Label26
        '
        Me.Label26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label26.Location = New System.Drawing.Point(13, 89)
        Me.Label26.Name = CallerVerifier.GetString2(-1144235191)
        Me.Label26.Size = New System.Drawing.Size(147, 13)
        Me.Label26.TabIndex = 302
        Me.Label26.Text = CallerVerifier.GetString2(-1142043920)
        '
        'Label27
        '
        Me.Label27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label27.Location = New System.Drawing.Point(13, 63)
        Me.Label27.Name = CallerVerifier.GetString2(-1144235093)
        Me.Label27.Size = New System.Drawing.Size(147, 13)
        Me.Label27.TabIndex = 300
        Me.Label27.Text = CallerVerifier.GetString2(-1142043785)
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(209, 60)
        Me.TextBox28.MenuManager = Me.BarManager1
        Me.TextBox28.Name = CallerVerifier.GetString2(-1142041045)
        Me.TextBox28.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBox28.Properties.MaxLength = 50
        Me.TextBox28.Size = New System.Drawing.Size(131, 20)
        Me.TextBox28.TabIndex = 299
        '
        'FileDialog12
        '
        Me.FileDialog12.RestoreDirectory = True
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SaveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SaveButton.Location = New System.Drawing.Point(346, 112)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144241669)
        Me.SaveButton.Size = New System.Drawing.Size(25, 20)
        Me.SaveButton.TabIndex = 318
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = CallerVerifier.GetString2(-1144241669)
        '
        'InputBox11
        '
        Me.InputBox11.Location = New System.Drawing.Point(209, 112)
        Me.InputBox11.MenuManager = Me.BarManager1
        Me.InputBox11.Name = CallerVerifier.GetString2(-1143260581)
        Me.InputBox11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InputBox11.Properties.MaxLength = 50
        Me.InputBox11.Size = New System.Drawing.Size(131, 20)
        Me.InputBox11.TabIndex = 316
        '
        'CaptionLabel12
        '
        Me.CaptionLabel12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel12.Location = New System.Drawing.Point(13, 115)
        Me.CaptionLabel12.Name = CallerVerifier.GetString2(-1144238190)
        Me.CaptionLabel12.Size = New System.Drawing.Size(147, 13)
        Me.CaptionLabel12.TabIndex = 317
        Me.CaptionLabel12.Text = CallerVerifier.GetString2(-1142041026)
        '
        'MainForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1047, 616)
        Me.Controls.Add(Me.TabControl11)
        Me.Controls.Add(Me.DockControl9)
        Me.Controls.Add(Me.DockControl10)
        Me.Controls.Add(Me.DockControl8)
        Me.Controls.Add(Me.DockControl7)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142040577)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143617658)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144023068)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl11.ResumeLayout(False)
        Me.TabPage29.ResumeLayout(False)
        CType(Me.GroupPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel.ResumeLayout(False)
        Me.GroupPanel.PerformLayout()
        CType(Me.InputBox9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.TextBox31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        CType(Me.CheckBox42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage49.ResumeLayout(False)
        CType(Me.GroupBox50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        CType(Me.TextBox70.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox71.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox72.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox73.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox74.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox75.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox76.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox77.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox78.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox79.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox80.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox81.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox82.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox83.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox84.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueBox0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        CType(Me.GroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.TextBox15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.CheckBox22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputBox11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
