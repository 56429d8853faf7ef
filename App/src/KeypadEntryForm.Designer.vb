<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeypadEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeypadEntryForm))
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameBox = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeBox = New DevExpress.XtraEditors.TextEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DisplayBox = New DevExpress.XtraEditors.TextEdit()
        Me.KeypadGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondValueCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstValueCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.KeypadR4C3Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR4C2Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR4C1Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR3C3Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR3C2Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR3C1Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR2C3Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR2C2Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR2C1Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR1C3Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR1C2Button = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadR1C1Button = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DisplayPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BackspaceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryGroup.SuspendLayout()
        CType(Me.CountBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeypadGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeypadGroup.SuspendLayout()
        CType(Me.SecondValueCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstValueCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanel.SuspendLayout()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SummaryGroup
        '
        Me.SummaryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryGroup.Controls.Add(Me.UnitLabel)
        Me.SummaryGroup.Controls.Add(Me.CountBox)
        Me.SummaryGroup.Controls.Add(Me.NameLabel)
        Me.SummaryGroup.Controls.Add(Me.NameBox)
        Me.SummaryGroup.Controls.Add(Me.CodeLabel)
        Me.SummaryGroup.Controls.Add(Me.CodeBox)
        Me.SummaryGroup.Location = New System.Drawing.Point(4, 3)
        Me.SummaryGroup.Name = CallerVerifier.GetString2(-1143808346)
        Me.SummaryGroup.Size = New System.Drawing.Size(502, 95)
        Me.SummaryGroup.TabIndex = 0
        Me.SummaryGroup.Text = CallerVerifier.GetString2(-1142155031)
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UnitLabel.Location = New System.Drawing.Point(353, 36)
        Me.UnitLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.UnitLabel.Size = New System.Drawing.Size(10, 13)
        Me.UnitLabel.TabIndex = 97
        Me.UnitLabel.Text = CallerVerifier.GetString2(-1144101327)
        '
        'CountBox
        '
        Me.CountBox.Location = New System.Drawing.Point(382, 33)
        Me.CountBox.Name = CallerVerifier.GetString2(-1142155070)
        Me.CountBox.Properties.Mask.BeepOnError = True
        Me.CountBox.Properties.ReadOnly = True
        Me.CountBox.Size = New System.Drawing.Size(66, 20)
        Me.CountBox.TabIndex = 96
        Me.CountBox.TabStop = False
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(14, 60)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.NameLabel.Size = New System.Drawing.Size(52, 13)
        Me.NameLabel.TabIndex = 95
        Me.NameLabel.Text = CallerVerifier.GetString2(-1144246832)
        '
        'NameBox
        '
        Me.NameBox.Location = New System.Drawing.Point(99, 59)
        Me.NameBox.Name = CallerVerifier.GetString2(-1144123753)
        Me.NameBox.Properties.Mask.BeepOnError = True
        Me.NameBox.Properties.ReadOnly = True
        Me.NameBox.Size = New System.Drawing.Size(349, 20)
        Me.NameBox.TabIndex = 94
        Me.NameBox.TabStop = False
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(14, 36)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144226502)
        Me.CodeLabel.Size = New System.Drawing.Size(39, 13)
        Me.CodeLabel.TabIndex = 93
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1144246835)
        '
        'CodeBox
        '
        Me.CodeBox.Location = New System.Drawing.Point(99, 33)
        Me.CodeBox.Name = CallerVerifier.GetString2(-1144124964)
        Me.CodeBox.Properties.Mask.BeepOnError = True
        Me.CodeBox.Properties.ReadOnly = True
        Me.CodeBox.Size = New System.Drawing.Size(110, 20)
        Me.CodeBox.TabIndex = 92
        Me.CodeBox.TabStop = False
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(101, 5)
        Me.ModeLabel.Name = CallerVerifier.GetString2(-1144272743)
        Me.ModeLabel.Size = New System.Drawing.Size(40, 13)
        Me.ModeLabel.TabIndex = 93
        Me.ModeLabel.Text = CallerVerifier.GetString2(-1143611983)
        '
        'DisplayBox
        '
        Me.DisplayBox.Location = New System.Drawing.Point(99, 24)
        Me.DisplayBox.Name = CallerVerifier.GetString2(-1144272753)
        Me.DisplayBox.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DisplayBox.Properties.Appearance.Options.UseFont = True
        Me.DisplayBox.Properties.Appearance.Options.UseTextOptions = True
        Me.DisplayBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DisplayBox.Properties.Mask.BeepOnError = True
        Me.DisplayBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DisplayBox.Size = New System.Drawing.Size(165, 30)
        Me.DisplayBox.TabIndex = 0
        '
        'KeypadGroup
        '
        Me.KeypadGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KeypadGroup.Controls.Add(Me.LookupButton)
        Me.KeypadGroup.Controls.Add(Me.SecondValueCheck)
        Me.KeypadGroup.Controls.Add(Me.FirstValueCheck)
        Me.KeypadGroup.Controls.Add(Me.KeypadR4C3Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR4C2Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR4C1Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR3C3Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR3C2Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR3C1Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR2C3Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR2C2Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR2C1Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR1C3Button)
        Me.KeypadGroup.Controls.Add(Me.KeypadR1C2Button)
        Me.KeypadGroup.Controls.Add(Me.ClearButton)
        Me.KeypadGroup.Controls.Add(Me.KeypadR1C1Button)
        Me.KeypadGroup.Location = New System.Drawing.Point(4, 180)
        Me.KeypadGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.KeypadGroup.Size = New System.Drawing.Size(502, 254)
        Me.KeypadGroup.TabIndex = 2
        '
        'LookupButton
        '
        Me.LookupButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupButton.Appearance.Options.UseFont = True
        Me.LookupButton.Image = ImageResources.GetBitmap59()
        Me.LookupButton.Location = New System.Drawing.Point(277, 192)
        Me.LookupButton.Name = CallerVerifier.GetString2(-1142155041)
        Me.LookupButton.Size = New System.Drawing.Size(171, 50)
        Me.LookupButton.TabIndex = 19
        Me.LookupButton.Text = CallerVerifier.GetString2(-1142155079)
        '
        'SecondValueCheck
        '
        Me.SecondValueCheck.Location = New System.Drawing.Point(275, 149)
        Me.SecondValueCheck.Name = CallerVerifier.GetString2(-1142154692)
        Me.SecondValueCheck.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondValueCheck.Properties.Appearance.Options.UseFont = True
        Me.SecondValueCheck.Properties.AutoWidth = True
        Me.SecondValueCheck.Properties.Caption = CallerVerifier.GetString2(-1144234618)
        Me.SecondValueCheck.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style13
        Me.SecondValueCheck.Size = New System.Drawing.Size(120, 27)
        Me.SecondValueCheck.TabIndex = 18
        '
        'FirstValueCheck
        '
        Me.FirstValueCheck.EditValue = True
        Me.FirstValueCheck.Location = New System.Drawing.Point(275, 93)
        Me.FirstValueCheck.Name = CallerVerifier.GetString2(-1144147485)
        Me.FirstValueCheck.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstValueCheck.Properties.Appearance.Options.UseFont = True
        Me.FirstValueCheck.Properties.AutoWidth = True
        Me.FirstValueCheck.Properties.Caption = CallerVerifier.GetString2(-1144971710)
        Me.FirstValueCheck.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style15
        Me.FirstValueCheck.Size = New System.Drawing.Size(146, 27)
        Me.FirstValueCheck.TabIndex = 17
        '
        'KeypadR4C3Button
        '
        Me.KeypadR4C3Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR4C3Button.Appearance.Options.UseFont = True
        Me.KeypadR4C3Button.Location = New System.Drawing.Point(215, 192)
        Me.KeypadR4C3Button.Name = CallerVerifier.GetString2(-1143808364)
        Me.KeypadR4C3Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR4C3Button.TabIndex = 14
        Me.KeypadR4C3Button.Text = CallerVerifier.GetString2(-1144186128)
        '
        'KeypadR4C2Button
        '
        Me.KeypadR4C2Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR4C2Button.Appearance.Options.UseFont = True
        Me.KeypadR4C2Button.Location = New System.Drawing.Point(158, 192)
        Me.KeypadR4C2Button.Name = CallerVerifier.GetString2(-1143808414)
        Me.KeypadR4C2Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR4C2Button.TabIndex = 13
        Me.KeypadR4C2Button.Text = CallerVerifier.GetString2(-1144066343)
        '
        'KeypadR4C1Button
        '
        Me.KeypadR4C1Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR4C1Button.Appearance.Options.UseFont = True
        Me.KeypadR4C1Button.Location = New System.Drawing.Point(101, 192)
        Me.KeypadR4C1Button.Name = CallerVerifier.GetString2(-1143808386)
        Me.KeypadR4C1Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR4C1Button.TabIndex = 12
        Me.KeypadR4C1Button.Text = CallerVerifier.GetString2(-1144099316)
        '
        'KeypadR3C3Button
        '
        Me.KeypadR3C3Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR3C3Button.Appearance.Options.UseFont = True
        Me.KeypadR3C3Button.Location = New System.Drawing.Point(215, 136)
        Me.KeypadR3C3Button.Name = CallerVerifier.GetString2(-1143478503)
        Me.KeypadR3C3Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR3C3Button.TabIndex = 11
        Me.KeypadR3C3Button.Text = CallerVerifier.GetString2(-1144116718)
        '
        'KeypadR3C2Button
        '
        Me.KeypadR3C2Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR3C2Button.Appearance.Options.UseFont = True
        Me.KeypadR3C2Button.Location = New System.Drawing.Point(158, 136)
        Me.KeypadR3C2Button.Name = CallerVerifier.GetString2(-1143478526)
        Me.KeypadR3C2Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR3C2Button.TabIndex = 10
        Me.KeypadR3C2Button.Text = CallerVerifier.GetString2(-1144118448)
        '
        'KeypadR3C1Button
        '
        Me.KeypadR3C1Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR3C1Button.Appearance.Options.UseFont = True
        Me.KeypadR3C1Button.Location = New System.Drawing.Point(101, 136)
        Me.KeypadR3C1Button.Name = CallerVerifier.GetString2(-1143478517)
        Me.KeypadR3C1Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR3C1Button.TabIndex = 9
        Me.KeypadR3C1Button.Text = CallerVerifier.GetString2(-1144101506)
        '
        'KeypadR2C3Button
        '
        Me.KeypadR2C3Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR2C3Button.Appearance.Options.UseFont = True
        Me.KeypadR2C3Button.Location = New System.Drawing.Point(215, 80)
        Me.KeypadR2C3Button.Name = CallerVerifier.GetString2(-1143478042)
        Me.KeypadR2C3Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR2C3Button.TabIndex = 8
        Me.KeypadR2C3Button.Text = CallerVerifier.GetString2(-1144033957)
        '
        'KeypadR2C2Button
        '
        Me.KeypadR2C2Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR2C2Button.Appearance.Options.UseFont = True
        Me.KeypadR2C2Button.Location = New System.Drawing.Point(158, 80)
        Me.KeypadR2C2Button.Name = CallerVerifier.GetString2(-1143478033)
        Me.KeypadR2C2Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR2C2Button.TabIndex = 7
        Me.KeypadR2C2Button.Text = CallerVerifier.GetString2(-1144110061)
        '
        'KeypadR2C1Button
        '
        Me.KeypadR2C1Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR2C1Button.Appearance.Options.UseFont = True
        Me.KeypadR2C1Button.Location = New System.Drawing.Point(101, 80)
        Me.KeypadR2C1Button.Name = CallerVerifier.GetString2(-1143478512)
        Me.KeypadR2C1Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR2C1Button.TabIndex = 6
        Me.KeypadR2C1Button.Text = CallerVerifier.GetString2(-1144033896)
        '
        'KeypadR1C3Button
        '
        Me.KeypadR1C3Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR1C3Button.Appearance.Options.UseFont = True
        Me.KeypadR1C3Button.Location = New System.Drawing.Point(215, 24)
        Me.KeypadR1C3Button.Name = CallerVerifier.GetString2(-1143478077)
        Me.KeypadR1C3Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR1C3Button.TabIndex = 5
        Me.KeypadR1C3Button.Text = CallerVerifier.GetString2(-1144245441)
        '
        'KeypadR1C2Button
        '
        Me.KeypadR1C2Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR1C2Button.Appearance.Options.UseFont = True
        Me.KeypadR1C2Button.Location = New System.Drawing.Point(158, 24)
        Me.KeypadR1C2Button.Name = CallerVerifier.GetString2(-1143478028)
        Me.KeypadR1C2Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR1C2Button.TabIndex = 4
        Me.KeypadR1C2Button.Text = CallerVerifier.GetString2(-1144033397)
        '
        'ClearButton
        '
        Me.ClearButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.Image = ImageResources.GetBitmap1144()
        Me.ClearButton.Location = New System.Drawing.Point(277, 24)
        Me.ClearButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.ClearButton.Size = New System.Drawing.Size(171, 50)
        Me.ClearButton.TabIndex = 3
        Me.ClearButton.Text = CallerVerifier.GetString2(-1143036108)
        '
        'KeypadR1C1Button
        '
        Me.KeypadR1C1Button.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadR1C1Button.Appearance.Options.UseFont = True
        Me.KeypadR1C1Button.Location = New System.Drawing.Point(101, 24)
        Me.KeypadR1C1Button.Name = CallerVerifier.GetString2(-1143478019)
        Me.KeypadR1C1Button.Size = New System.Drawing.Size(51, 50)
        Me.KeypadR1C1Button.TabIndex = 2
        Me.KeypadR1C1Button.Text = CallerVerifier.GetString2(-1144033904)
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.BitmapResource005()
        Me.CancelButton.Location = New System.Drawing.Point(99, 5)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.CancelButton.Size = New System.Drawing.Size(167, 57)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = CallerVerifier.GetString2(-1144011280)
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.GetBitmap1143()
        Me.OkButton.Location = New System.Drawing.Point(277, 5)
        Me.OkButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.OkButton.Size = New System.Drawing.Size(171, 57)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = CallerVerifier.GetString2(-1144011301)
        '
        'DisplayPanel
        '
        Me.DisplayPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisplayPanel.Controls.Add(Me.BackspaceButton)
        Me.DisplayPanel.Controls.Add(Me.DisplayBox)
        Me.DisplayPanel.Controls.Add(Me.ModeLabel)
        Me.DisplayPanel.Location = New System.Drawing.Point(4, 104)
        Me.DisplayPanel.Name = CallerVerifier.GetString2(-1144241210)
        Me.DisplayPanel.Size = New System.Drawing.Size(502, 70)
        Me.DisplayPanel.TabIndex = 4
        '
        'BackspaceButton
        '
        Me.BackspaceButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BackspaceButton.Appearance.Options.UseFont = True
        Me.BackspaceButton.Image = ImageResources.GetBitmap603()
        Me.BackspaceButton.Location = New System.Drawing.Point(277, 24)
        Me.BackspaceButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.BackspaceButton.Size = New System.Drawing.Size(171, 35)
        Me.BackspaceButton.TabIndex = 104
        Me.BackspaceButton.Text = CallerVerifier.GetString2(-1143808331)
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Controls.Add(Me.OkButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(4, 440)
        Me.ButtonPanel.Name = CallerVerifier.GetString2(-1144011284)
        Me.ButtonPanel.Size = New System.Drawing.Size(502, 69)
        Me.ButtonPanel.TabIndex = 5
        '
        'KeypadEntryForm
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(508, 510)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.DisplayPanel)
        Me.Controls.Add(Me.KeypadGroup)
        Me.Controls.Add(Me.SummaryGroup)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CallerVerifier.GetString2(-1142154752)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144313509)
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryGroup.ResumeLayout(False)
        Me.SummaryGroup.PerformLayout()
        CType(Me.CountBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeypadGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeypadGroup.ResumeLayout(False)
        Me.KeypadGroup.PerformLayout()
        CType(Me.SecondValueCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstValueCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanel.ResumeLayout(False)
        Me.DisplayPanel.PerformLayout()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DisplayBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeypadGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR4C3Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR4C2Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR4C1Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR3C3Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR3C2Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR3C1Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR2C3Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR2C2Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR2C1Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR1C3Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR1C2Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeypadR1C1Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DisplayPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BackspaceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
End Class
