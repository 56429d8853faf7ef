Partial Public NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchEntryForm))
        Me.GroupFirma = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpFirma = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpMagazyn = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.DataRaport = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.OpisDanych = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Ustawienia = New DevExpress.XtraEditors.GroupControl()
        Me.GridWersjeOpodatkowania = New DevExpress.XtraGrid.GridControl()
        Me.GridWersjeOpodatkowaniaContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.UsunWieleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridWersjeOpodatkowaniaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupFirma.SuspendLayout()
        CType(Me.LookUpFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpMagazyn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataRaport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpisDanych.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ustawienia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ustawienia.SuspendLayout()
        CType(Me.GridWersjeOpodatkowania, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridWersjeOpodatkowaniaContextMenuStrip.SuspendLayout()
        CType(Me.GridWersjeOpodatkowaniaView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupFirma
        '
        Me.GroupFirma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupFirma.Controls.Add(Me.SimpleButton8)
        Me.GroupFirma.Controls.Add(Me.SimpleButton1)
        Me.GroupFirma.Controls.Add(Me.LabelControl14)
        Me.GroupFirma.Controls.Add(Me.LookUpFirma)
        Me.GroupFirma.Controls.Add(Me.LabelControl4)
        Me.GroupFirma.Controls.Add(Me.LookUpMagazyn)
        Me.GroupFirma.Controls.Add(Me.LabelControl37)
        Me.GroupFirma.Controls.Add(Me.DataRaport)
        Me.GroupFirma.Controls.Add(Me.LabelControl36)
        Me.GroupFirma.Controls.Add(Me.OpisDanych)
        Me.GroupFirma.Controls.Add(Me.GroupControl1)
        Me.GroupFirma.Controls.Add(Me.GroupControl2)
        Me.GroupFirma.Controls.Add(Me.TextEdit13)
        Me.GroupFirma.Controls.Add(Me.LabelControl15)
        Me.GroupFirma.Controls.Add(Me.LabelControl16)
        Me.GroupFirma.Controls.Add(Me.LabelControl17)
        Me.GroupFirma.Controls.Add(Me.LookUpEdit1)
        Me.GroupFirma.Controls.Add(Me.LabelControl18)
        Me.GroupFirma.Controls.Add(Me.LookUpEdit2)
        Me.GroupFirma.Controls.Add(Me.LabelControl19)
        Me.GroupFirma.Controls.Add(Me.LookUpEdit3)
        Me.GroupFirma.Controls.Add(Me.SpinEdit1)
        Me.GroupFirma.Location = New System.Drawing.Point(2, 3)
        Me.GroupFirma.Name = "GroupFirma"
        Me.GroupFirma.Size = New System.Drawing.Size(979, 228)
        Me.GroupFirma.TabIndex = 0
        Me.GroupFirma.Text = "Dane podmiotu"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton8.Location = New System.Drawing.Point(306, 183)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton8.TabIndex = 320
        Me.SimpleButton8.TabStop = False
        Me.SimpleButton8.Text = "SimpleButton8"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(306, 48)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton1.TabIndex = 319
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(700, 204)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl14.TabIndex = 317
        Me.LabelControl14.Text = "Numer rachunku:"
        '
        'LookUpFirma
        '
        Me.LookUpFirma.Location = New System.Drawing.Point(803, 201)
        Me.LookUpFirma.Name = "LookUpFirma"
        Me.LookUpFirma.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookUpFirma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpFirma.Properties.MaxLength = 12
        Me.LookUpFirma.Properties.NullText = ""
        Me.LookUpFirma.Size = New System.Drawing.Size(158, 20)
        Me.LookUpFirma.TabIndex = 318
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(428, 204)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl4.TabIndex = 315
        Me.LabelControl4.Text = "Numer rachunuku:"
        '
        'LookUpMagazyn
        '
        Me.LookUpMagazyn.Location = New System.Drawing.Point(531, 201)
        Me.LookUpMagazyn.Name = "LookUpMagazyn"
        Me.LookUpMagazyn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookUpMagazyn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpMagazyn.Properties.MaxLength = 12
        Me.LookUpMagazyn.Properties.NullText = ""
        Me.LookUpMagazyn.Size = New System.Drawing.Size(158, 20)
        Me.LookUpMagazyn.TabIndex = 316
        '
        'LabelControl37
        '
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Location = New System.Drawing.Point(336, 122)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl37.TabIndex = 293
        Me.LabelControl37.Text = "Orygina³em br:"
        '
        'DataRaport
        '
        Me.DataRaport.Location = New System.Drawing.Point(337, 141)
        Me.DataRaport.Name = "DataRaport"
        Me.DataRaport.Properties.Appearance.Options.UseTextOptions = True
        Me.DataRaport.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DataRaport.Properties.Mask.EditMask = "########.##"
        Me.DataRaport.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DataRaport.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DataRaport.Properties.ReadOnly = True
        Me.DataRaport.Size = New System.Drawing.Size(77, 20)
        Me.DataRaport.TabIndex = 292
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Location = New System.Drawing.Point(336, 167)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl36.TabIndex = 291
        Me.LabelControl36.Text = "Osoba orygina³u:"
        '
        'OpisDanych
        '
        Me.OpisDanych.Location = New System.Drawing.Point(337, 183)
        Me.OpisDanych.Name = "OpisDanych"
        Me.OpisDanych.Properties.Appearance.Options.UseTextOptions = True
        Me.OpisDanych.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OpisDanych.Properties.Mask.EditMask = "########.##"
        Me.OpisDanych.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OpisDanych.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OpisDanych.Properties.ReadOnly = True
        Me.OpisDanych.Size = New System.Drawing.Size(77, 20)
        Me.OpisDanych.TabIndex = 290
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.TextEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.TextEdit2)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.TextEdit3)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TextEdit4)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.TextEdit5)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.TextEdit6)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Location = New System.Drawing.Point(701, 29)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(266, 166)
        Me.GroupControl1.TabIndex = 283
        Me.GroupControl1.Text = "Dane Podatkowe"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PanelControl1.Location = New System.Drawing.Point(159, 123)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = CallerVerifier.GetString2(-1144011284)
        Me.PanelControl1.Size = New System.Drawing.Size(100, 2)
        Me.PanelControl1.TabIndex = 46
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(171, 131)
        Me.TextEdit1.Name = CallerVerifier.GetString2(-1142416359)
        Me.TextEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TextEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit1.Properties.Mask.EditMask = "########.##"
        Me.TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit1.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit1.TabIndex = 45
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(85, 135)
        Me.LabelControl1.Name = CallerVerifier.GetString2(-1144102857)
        Me.LabelControl1.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl1.TabIndex = 44
        Me.LabelControl1.Text = CallerVerifier.GetString2(-1143362298)
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(171, 97)
        Me.TextEdit2.Name = CallerVerifier.GetString2(-1142415893)
        Me.TextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit2.Properties.Mask.EditMask = "########.##"
        Me.TextEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit2.TabIndex = 43
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(57, 100)
        Me.LabelControl2.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelControl2.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl2.TabIndex = 42
        Me.LabelControl2.Text = CallerVerifier.GetString2(-1142415879)
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(171, 71)
        Me.TextEdit3.Name = CallerVerifier.GetString2(-1142415916)
        Me.TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit3.Properties.Mask.EditMask = "########.##"
        Me.TextEdit3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit3.Properties.ReadOnly = True
        Me.TextEdit3.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit3.TabIndex = 41
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(102, 74)
        Me.LabelControl3.Name = CallerVerifier.GetString2(-1144236224)
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 40
        Me.LabelControl3.Text = CallerVerifier.GetString2(-1142415943)
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(171, 45)
        Me.TextEdit4.Name = CallerVerifier.GetString2(-1142415996)
        Me.TextEdit4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit4.Properties.Mask.EditMask = "########.##"
        Me.TextEdit4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit4.Properties.ReadOnly = True
        Me.TextEdit4.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit4.TabIndex = 39
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(171, 26)
        Me.LabelControl5.Name = CallerVerifier.GetString2(-1144233310)
        Me.LabelControl5.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl5.TabIndex = 38
        Me.LabelControl5.Text = CallerVerifier.GetString2(-1142416018)
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(88, 45)
        Me.TextEdit5.Name = CallerVerifier.GetString2(-1142416063)
        Me.TextEdit5.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit5.Properties.Mask.EditMask = "########.##"
        Me.TextEdit5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit5.Properties.ReadOnly = True
        Me.TextEdit5.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit5.TabIndex = 37
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(112, 26)
        Me.LabelControl6.Name = CallerVerifier.GetString2(-1144232486)
        Me.LabelControl6.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl6.TabIndex = 36
        Me.LabelControl6.Text = CallerVerifier.GetString2(-1142416047)
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(5, 45)
        Me.TextEdit6.Name = CallerVerifier.GetString2(-1142416072)
        Me.TextEdit6.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit6.Properties.Mask.EditMask = "########.##"
        Me.TextEdit6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit6.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit6.Properties.ReadOnly = True
        Me.TextEdit6.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit6.TabIndex = 35
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(12, 26)
        Me.LabelControl7.Name = CallerVerifier.GetString2(-1144226502)
        Me.LabelControl7.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl7.TabIndex = 34
        Me.LabelControl7.Text = CallerVerifier.GetString2(-1142416076)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Controls.Add(Me.TextEdit7)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.TextEdit8)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.TextEdit9)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.TextEdit10)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.TextEdit11)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.TextEdit12)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Location = New System.Drawing.Point(429, 29)
        Me.GroupControl2.Name = CallerVerifier.GetString2(-1144059326)
        Me.GroupControl2.Size = New System.Drawing.Size(266, 166)
        Me.GroupControl2.TabIndex = 282
        Me.GroupControl2.Text = CallerVerifier.GetString2(-1142415637)
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl2.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.Black
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PanelControl2.Location = New System.Drawing.Point(159, 123)
        Me.PanelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = CallerVerifier.GetString2(-1144241210)
        Me.PanelControl2.Size = New System.Drawing.Size(100, 2)
        Me.PanelControl2.TabIndex = 46
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(171, 131)
        Me.TextEdit7.Name = CallerVerifier.GetString2(-1144010416)
        Me.TextEdit7.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TextEdit7.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit7.Properties.Mask.EditMask = "########.##"
        Me.TextEdit7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit7.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit7.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit7.TabIndex = 45
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(90, 134)
        Me.LabelControl8.Name = CallerVerifier.GetString2(-1144058742)
        Me.LabelControl8.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl8.TabIndex = 44
        Me.LabelControl8.Text = CallerVerifier.GetString2(-1143362298)
        '
        'TextEdit8
        '
        Me.TextEdit8.Location = New System.Drawing.Point(171, 97)
        Me.TextEdit8.Name = CallerVerifier.GetString2(-1142415670)
        Me.TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit8.Properties.Mask.EditMask = "########.##"
        Me.TextEdit8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit8.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit8.Properties.ReadOnly = True
        Me.TextEdit8.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit8.TabIndex = 43
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(62, 100)
        Me.LabelControl9.Name = CallerVerifier.GetString2(-1144056505)
        Me.LabelControl9.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl9.TabIndex = 42
        Me.LabelControl9.Text = CallerVerifier.GetString2(-1142415879)
        '
        'TextEdit9
        '
        Me.TextEdit9.Location = New System.Drawing.Point(171, 71)
        Me.TextEdit9.Name = CallerVerifier.GetString2(-1142159825)
        Me.TextEdit9.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit9.Properties.Mask.EditMask = "########.##"
        Me.TextEdit9.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit9.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit9.Properties.ReadOnly = True
        Me.TextEdit9.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit9.TabIndex = 41
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(102, 74)
        Me.LabelControl10.Name = CallerVerifier.GetString2(-1144054149)
        Me.LabelControl10.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl10.TabIndex = 40
        Me.LabelControl10.Text = CallerVerifier.GetString2(-1142415943)
        '
        'TextEdit10
        '
        Me.TextEdit10.Location = New System.Drawing.Point(171, 45)
        Me.TextEdit10.Name = CallerVerifier.GetString2(-1142159804)
        Me.TextEdit10.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit10.Properties.Mask.EditMask = "########.##"
        Me.TextEdit10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit10.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit10.Properties.ReadOnly = True
        Me.TextEdit10.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit10.TabIndex = 39
        '
        'LabelControl11
        '
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(171, 26)
        Me.LabelControl11.Name = CallerVerifier.GetString2(-1144232473)
        Me.LabelControl11.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl11.TabIndex = 38
        Me.LabelControl11.Text = CallerVerifier.GetString2(-1142416018)
        '
        'TextEdit11
        '
        Me.TextEdit11.Location = New System.Drawing.Point(88, 45)
        Me.TextEdit11.Name = CallerVerifier.GetString2(-1142159797)
        Me.TextEdit11.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit11.Properties.Mask.EditMask = "########.##"
        Me.TextEdit11.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit11.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit11.Properties.ReadOnly = True
        Me.TextEdit11.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit11.TabIndex = 37
        '
        'LabelControl12
        '
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(112, 26)
        Me.LabelControl12.Name = CallerVerifier.GetString2(-1144226722)
        Me.LabelControl12.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl12.TabIndex = 36
        Me.LabelControl12.Text = CallerVerifier.GetString2(-1142416047)
        '
        'TextEdit12
        '
        Me.TextEdit12.Location = New System.Drawing.Point(5, 45)
        Me.TextEdit12.Name = CallerVerifier.GetString2(-1142159746)
        Me.TextEdit12.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit12.Properties.Mask.EditMask = "########.##"
        Me.TextEdit12.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit12.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit12.Properties.ReadOnly = True
        Me.TextEdit12.Size = New System.Drawing.Size(77, 20)
        Me.TextEdit12.TabIndex = 35
        '
        'LabelControl13
        '
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(12, 26)
        Me.LabelControl13.Name = CallerVerifier.GetString2(-1144226547)
        Me.LabelControl13.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl13.TabIndex = 34
        Me.LabelControl13.Text = CallerVerifier.GetString2(-1142416076)
        '
        'TextEdit13
        '
        Me.TextEdit13.Location = New System.Drawing.Point(10, 183)
        Me.TextEdit13.Name = CallerVerifier.GetString2(-1142147308)
        Me.TextEdit13.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit13.Properties.ReadOnly = True
        Me.TextEdit13.Size = New System.Drawing.Size(296, 20)
        Me.TextEdit13.TabIndex = 36
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(10, 167)
        Me.LabelControl15.Name = CallerVerifier.GetString2(-1144058806)
        Me.LabelControl15.Size = New System.Drawing.Size(131, 13)
        Me.LabelControl15.TabIndex = 32
        Me.LabelControl15.Text = CallerVerifier.GetString2(-1142360335)
        '
        'LabelControl16
        '
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(358, 29)
        Me.LabelControl16.Name = CallerVerifier.GetString2(-1144102543)
        Me.LabelControl16.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl16.TabIndex = 276
        Me.LabelControl16.Text = CallerVerifier.GetString2(-1144234618)
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(10, 122)
        Me.LabelControl17.Name = CallerVerifier.GetString2(-1144102443)
        Me.LabelControl17.Size = New System.Drawing.Size(230, 13)
        Me.LabelControl17.TabIndex = 275
        Me.LabelControl17.Text = CallerVerifier.GetString2(-1142360416)
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(10, 141)
        Me.LookUpEdit1.Name = CallerVerifier.GetString2(-1145004321)
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpEdit1.Properties.DropDownRows = 10
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Size = New System.Drawing.Size(296, 20)
        Me.LookUpEdit1.TabIndex = 274
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl18.Name = CallerVerifier.GetString2(-1144102510)
        Me.LabelControl18.Size = New System.Drawing.Size(211, 13)
        Me.LabelControl18.TabIndex = 273
        Me.LabelControl18.Text = CallerVerifier.GetString2(-1142360509)
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.Location = New System.Drawing.Point(10, 96)
        Me.LookUpEdit2.Name = CallerVerifier.GetString2(-1145004340)
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpEdit2.Properties.DropDownRows = 10
        Me.LookUpEdit2.Properties.NullText = ""
        Me.LookUpEdit2.Size = New System.Drawing.Size(296, 20)
        Me.LookUpEdit2.TabIndex = 272
        '
        'LabelControl19
        '
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Location = New System.Drawing.Point(10, 29)
        Me.LabelControl19.Name = CallerVerifier.GetString2(-1144250186)
        Me.LabelControl19.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl19.TabIndex = 270
        Me.LabelControl19.Text = CallerVerifier.GetString2(-1143368362)
        '
        'LookUpEdit3
        '
        Me.LookUpEdit3.Location = New System.Drawing.Point(10, 48)
        Me.LookUpEdit3.Name = CallerVerifier.GetString2(-1142415795)
        Me.LookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpEdit3.Properties.DropDownRows = 10
        Me.LookUpEdit3.Properties.NullText = ""
        Me.LookUpEdit3.Size = New System.Drawing.Size(296, 20)
        Me.LookUpEdit3.TabIndex = 269
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(337, 48)
        Me.SpinEdit1.Name = CallerVerifier.GetString2(-1142415778)
        Me.SpinEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Properties.EditFormat.FormatString = "########.##"
        Me.SpinEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.SpinEdit1.Properties.Mask.EditMask = "########.##"
        Me.SpinEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit1.Size = New System.Drawing.Size(77, 20)
        Me.SpinEdit1.TabIndex = 277
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ImageOptions.Image = ImageResources.GetBitmap53()
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 237)
        Me.SimpleButton2.Name = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton2.Size = New System.Drawing.Size(154, 25)
        Me.SimpleButton2.TabIndex = 2
        Me.SimpleButton2.Text = CallerVerifier.GetString2(-1142360554)
        '
        'Ustawienia
        '
        Me.Ustawienia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ustawienia.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        Me.Ustawienia.AppearanceCaption.Options.UseForeColor = True
        Me.Ustawienia.Controls.Add(Me.GridWersjeOpodatkowania)
        Me.Ustawienia.Location = New System.Drawing.Point(2, 268)
        Me.Ustawienia.Name = CallerVerifier.GetString2(-1144004115)
        Me.Ustawienia.Size = New System.Drawing.Size(980, 334)
        Me.Ustawienia.TabIndex = 1
        Me.Ustawienia.Text = CallerVerifier.GetString2(-1142360115)
        '
        'GridWersjeOpodatkowania
        '
        Me.GridWersjeOpodatkowania.ContextMenuStrip = Me.GridWersjeOpodatkowaniaContextMenuStrip
        Me.GridWersjeOpodatkowania.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridWersjeOpodatkowania.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridWersjeOpodatkowania.Location = New System.Drawing.Point(2, 23)
        Me.GridWersjeOpodatkowania.MainView = Me.GridWersjeOpodatkowaniaView
        Me.GridWersjeOpodatkowania.Name = "GridWersjeOpodatkowania"
        Me.GridWersjeOpodatkowania.Size = New System.Drawing.Size(976, 309)
        Me.GridWersjeOpodatkowania.TabIndex = 14
        Me.GridWersjeOpodatkowania.UseEmbeddedNavigator = True
        Me.GridWersjeOpodatkowania.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridWersjeOpodatkowaniaView})
        '
        'GridWersjeOpodatkowaniaContextMenuStrip
        '
        Me.GridWersjeOpodatkowaniaContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsunWieleToolStripMenuItem})
        Me.GridWersjeOpodatkowaniaContextMenuStrip.Name = "ContextMenuStrip"
        Me.GridWersjeOpodatkowaniaContextMenuStrip.Size = New System.Drawing.Size(154, 26)
        '
        'UsunWieleToolStripMenuItem
        '
        Me.UsunWieleToolStripMenuItem.Image = ImageResources.GetBitmap410()
        Me.UsunWieleToolStripMenuItem.Name = "UsunWieleToolStripMenuItem"
        Me.UsunWieleToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.UsunWieleToolStripMenuItem.Text = "Usuñ wiele"
        '
        'GridWersjeOpodatkowaniaView
        '
        Me.GridWersjeOpodatkowaniaView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridWersjeOpodatkowaniaView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridWersjeOpodatkowaniaView.Appearance.GroupRow.Options.UseFont = True
        Me.GridWersjeOpodatkowaniaView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridWersjeOpodatkowaniaView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridWersjeOpodatkowaniaView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridWersjeOpodatkowaniaView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridWersjeOpodatkowaniaView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridWersjeOpodatkowaniaView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridWersjeOpodatkowaniaView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridWersjeOpodatkowaniaView.Appearance.Row.Options.UseFont = True
        Me.GridWersjeOpodatkowaniaView.ColumnPanelRowHeight = 50
        Me.GridWersjeOpodatkowaniaView.GridControl = Me.GridWersjeOpodatkowania
        Me.GridWersjeOpodatkowaniaView.Name = "GridWersjeOpodatkowaniaView"
        Me.GridWersjeOpodatkowaniaView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridWersjeOpodatkowaniaView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridWersjeOpodatkowaniaView.OptionsBehavior.Editable = False
        Me.GridWersjeOpodatkowaniaView.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridWersjeOpodatkowaniaView.OptionsSelection.MultiSelect = True
        Me.GridWersjeOpodatkowaniaView.OptionsView.RowAutoHeight = True
        Me.GridWersjeOpodatkowaniaView.OptionsView.ShowGroupPanel = False
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.SimpleButton4.Location = New System.Drawing.Point(431, 237)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(160, 25)
        Me.SimpleButton4.TabIndex = 3
        Me.SimpleButton4.Text = "&Rapory Port.XML"
        Me.SimpleButton4.Visible = False
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.SimpleButton5.Location = New System.Drawing.Point(703, 237)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(160, 25)
        Me.SimpleButton5.TabIndex = 4
        Me.SimpleButton5.Text = "&Rapory Podliczenia"
        Me.SimpleButton5.Visible = False
        '
        'BatchEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 603)
        Me.Controls.Add(Me.Ustawienia)
        Me.Controls.Add(Me.GroupFirma)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton2)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "BatchEntryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametry / Ustawienia programu"
        CType(Me.GroupFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFirma.ResumeLayout(False)
        Me.GroupFirma.PerformLayout()
        CType(Me.LookUpFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpMagazyn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataRaport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpisDanych.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ustawienia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ustawienia.ResumeLayout(False)
        CType(Me.GridWersjeOpodatkowania, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridWersjeOpodatkowaniaContextMenuStrip.ResumeLayout(False)
        CType(Me.GridWersjeOpodatkowaniaView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.grdSPrice = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LinesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.H_Ditta_codice = New DevExpress.XtraEditors.LookUpEdit()
        Me.fhes = New DevExpress.XtraEditors.TextEdit()
        Me.SecondAccountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.H_Ditta = New DevExpress.XtraEditors.TextEdit()
        Me.SourceTagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.grvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DepartmentId = New DevExpress.XtraEditors.TextEdit()
        Me.gridSPrice = New DevExpress.XtraGrid.GridControl()
        Me.H_Data_Fine_Validita_Listini = New DevExpress.XtraEditors.LookUpEdit()
        Me.H_Data_Inizio_Validita_Listini = New DevExpress.XtraEditors.LookUpEdit()
        Me.H_Cliente_codice = New DevExpress.XtraEditors.LookUpEdit()
        Me.H_Destinazione_codice = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.Totale_Rigat = New DevExpress.XtraEditors.TextEdit()
        Me.hescari = New DevExpress.XtraEditors.TextEdit()
        Me.lenk = New DevExpress.XtraEditors.TextEdit()
        Me.RateEditItem = New DevExpress.XtraEditors.TextEdit()
        Me.EmployeeId = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.H_Destinazione = New DevExpress.XtraEditors.TextEdit()
        Me.NumericUpDown1 = New DevExpress.XtraEditors.SpinEdit()
        Me.Riga_SconT = New DevExpress.XtraEditors.TextEdit()
        Me.TotaleIva4 = New DevExpress.XtraEditors.TextEdit()
        Me.Riga_TrasportoT = New DevExpress.XtraEditors.TextEdit()
        Me.Riga_ImponibileT = New DevExpress.XtraEditors.TextEdit()
        Me.Riga_SubttotaleT1 = New DevExpress.XtraEditors.TextEdit()
        Me.ob_Cust = New DevExpress.XtraEditors.TextEdit()
        Me.ob_Disc = New DevExpress.XtraEditors.LookUpEdit()
        Me.Riga_TrasportoT2 = New DevExpress.XtraEditors.TextEdit()
        Me.TotaleRiga = New DevExpress.XtraEditors.TextEdit()
        Me.Riga_ScontoT2 = New DevExpress.XtraEditors.TextEdit()
        Me.Riga_SubttotaleT = New DevExpress.XtraEditors.TextEdit()
        Me.TotaleRiga1 = New DevExpress.XtraEditors.TextEdit()
        Me.Riga_TasRicT = New DevExpress.XtraEditors.TextEdit()
        Me.Totale_DocumentoT = New DevExpress.XtraEditors.TextEdit()
        Me.fhen = New DevExpress.XtraEditors.TextEdit()
        Me.fhem = New DevExpress.XtraEditors.TextEdit()
        Me.hesbor = New DevExpress.XtraEditors.TextEdit()
        Me.hesalc = New DevExpress.XtraEditors.TextEdit()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GrandTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UserMaNv = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.UserThucHien = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.DateBegin = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.DateEnd = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.VatId = New DevExpress.XtraEditors.TextEdit()
        Me.ob_ContP = New DevExpress.XtraEditors.TextEdit()
        Me.ob_SPPrice = New DevExpress.XtraEditors.TextEdit()
        Me.cboCom = New DevExpress.XtraEditors.TextEdit()
        Me.gridSPrice.MainView = Me.grdSPrice
        Me.GridControl2.MainView = Me.GridView2
        Me.Controls.Add(DockedPanel(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.LinesGridView}, New DevExpress.XtraGrid.GridControl() With {.MainView = Me.grvData},
            Me.H_Ditta_codice, Me.fhes, Me.SecondAccountEdit, Me.H_Ditta, Me.SourceTagLabel, Me.DepartmentId, Me.gridSPrice,
            Me.H_Data_Fine_Validita_Listini, Me.H_Data_Inizio_Validita_Listini, Me.H_Cliente_codice, Me.H_Destinazione_codice, Me.GridControl2,
            Me.Totale_Rigat, Me.hescari, Me.lenk, Me.RateEditItem, Me.EmployeeId, Me.H_Destinazione, Me.NumericUpDown1, Me.Riga_SconT, Me.TotaleIva4,
            Me.Riga_TrasportoT, Me.Riga_ImponibileT, Me.Riga_SubttotaleT1, Me.ob_Cust, Me.ob_Disc, Me.Riga_TrasportoT2, Me.TotaleRiga, Me.Riga_ScontoT2,
            Me.Riga_SubttotaleT, Me.TotaleRiga1, Me.Riga_TasRicT, Me.Totale_DocumentoT, Me.fhen, Me.fhem, Me.hesbor, Me.hesalc, Me.TotalEdit,
            Me.GrandTotalEdit, Me.AmountEdit, Me.PrintButton, Me.PreviewButton, Me.UserMaNv, Me.UserThucHien, Me.DateBegin, Me.DateEnd, Me.VatId, Me.ob_ContP,
            Me.ob_SPPrice, Me.cboCom))
    End Sub

End Class
