<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DifferenceCalculatorForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DifferenceCalculatorForm))
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txt_tot_day = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_total_monday = New DevExpress.XtraEditors.TextEdit()
        Me.txt_total_tuesday = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_total_thursday = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_total_wedenesday = New DevExpress.XtraEditors.TextEdit()
        Me.txt_total_saturday = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txt_tot_week = New DevExpress.XtraEditors.TextEdit()
        Me.txt_tot_sat = New DevExpress.XtraEditors.TextEdit()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_tot_fri = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_tot_monday = New DevExpress.XtraEditors.TextEdit()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_tot_thu = New DevExpress.XtraEditors.TextEdit()
        Me.txt_tot_diff = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_tot_tuesday = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_tot_wed = New DevExpress.XtraEditors.TextEdit()
        Me.txt_tot_days = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txt_tim_shaciet = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txt_tot_day.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_total_monday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_total_tuesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_total_thursday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_total_wedenesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_total_saturday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txt_tot_week.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_sat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_fri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_monday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_thu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_diff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_tuesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_wed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tot_days.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tim_shaciet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_tot_day
        '
        Me.txt_tot_day.Location = New System.Drawing.Point(225, 105)
        Me.txt_tot_day.Name = "txt_tot_day"
        Me.txt_tot_day.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txt_tot_day.Properties.Appearance.Options.UseFont = True
        Me.txt_tot_day.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_day.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_day.Properties.Mask.EditMask = "c"
        Me.txt_tot_day.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_day.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_day.Properties.NullText = "0000"
        Me.txt_tot_day.Properties.ReadOnly = True
        Me.txt_tot_day.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem1.Text = "ยอดรวม"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "ตรวจสอบยอดรวมให้ตรงกับ"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txt_tot_day.SuperTip = SuperToolTip1
        Me.txt_tot_day.TabIndex = 254
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.Location = New System.Drawing.Point(200, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 20)
        Me.Label7.TabIndex = 253
        Me.Label7.Text = "="
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.Location = New System.Drawing.Point(98, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 20)
        Me.Label6.TabIndex = 252
        Me.Label6.Text = "+"
        '
        'txt_total_monday
        '
        Me.txt_total_monday.Location = New System.Drawing.Point(119, 104)
        Me.txt_total_monday.Name = "txt_total_monday"
        Me.txt_total_monday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_total_monday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_total_monday.Properties.Mask.EditMask = "c"
        Me.txt_total_monday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_total_monday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_total_monday.Properties.NullText = "0000"
        Me.txt_total_monday.Properties.ReadOnly = True
        Me.txt_total_monday.Size = New System.Drawing.Size(75, 20)
        Me.txt_total_monday.TabIndex = 251
        '
        'txt_total_tuesday
        '
        Me.txt_total_tuesday.Location = New System.Drawing.Point(15, 104)
        Me.txt_total_tuesday.Name = "txt_total_tuesday"
        Me.txt_total_tuesday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_total_tuesday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_total_tuesday.Properties.Mask.EditMask = "c"
        Me.txt_total_tuesday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_total_tuesday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_total_tuesday.Properties.NullText = "0000"
        Me.txt_total_tuesday.Properties.ReadOnly = True
        Me.txt_total_tuesday.Size = New System.Drawing.Size(77, 20)
        Me.txt_total_tuesday.TabIndex = 250
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl21.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(236, 86)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl21.TabIndex = 255
        Me.LabelControl21.Text = "สรุปยอดรวม"
        '
        'LabelControl20
        '
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl20.Location = New System.Drawing.Point(50, 85)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl20.TabIndex = 256
        Me.LabelControl20.Text = "จันทร์"
        '
        'LabelControl19
        '
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl19.Location = New System.Drawing.Point(152, 85)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl19.TabIndex = 257
        Me.LabelControl19.Text = "พฤหัสบดี"
        '
        'LabelControl18
        '
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.Location = New System.Drawing.Point(136, 150)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl18.TabIndex = 292
        Me.LabelControl18.Text = "ยอดรวมตั้ง"
        '
        'LabelControl17
        '
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(27, 150)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl17.TabIndex = 291
        Me.LabelControl17.Text = "ยอดรวมเบิก"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(225, 132)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 32)
        Me.LabelControl9.TabIndex = 290
        Me.LabelControl9.Text = "ยอดรวมแต่ละวัน"
        '
        'txt_total_thursday
        '
        Me.txt_total_thursday.Location = New System.Drawing.Point(225, 170)
        Me.txt_total_thursday.Name = "txt_total_thursday"
        Me.txt_total_thursday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_total_thursday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_total_thursday.Properties.Mask.EditMask = "c"
        Me.txt_total_thursday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_total_thursday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_total_thursday.Properties.NullText = "0000"
        Me.txt_total_thursday.Properties.ReadOnly = True
        Me.txt_total_thursday.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem2.Text = "หมายเหตุ"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "ยอดคำนวณ"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "ถ้าตัวเลขนี้ แดง (-) แสดงว่าเลขค้ำ ถ้า ดำ (+) แสดงว่าเงินทอน"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.txt_total_thursday.SuperTip = SuperToolTip2
        Me.txt_total_thursday.TabIndex = 289
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label10.Location = New System.Drawing.Point(200, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 20)
        Me.Label10.TabIndex = 288
        Me.Label10.Text = "="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label11.Location = New System.Drawing.Point(98, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 20)
        Me.Label11.TabIndex = 287
        Me.Label11.Text = "+"
        '
        'txt_total_wedenesday
        '
        Me.txt_total_wedenesday.Location = New System.Drawing.Point(119, 169)
        Me.txt_total_wedenesday.Name = "txt_total_wedenesday"
        Me.txt_total_wedenesday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_total_wedenesday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_total_wedenesday.Properties.Mask.EditMask = "c"
        Me.txt_total_wedenesday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_total_wedenesday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_total_wedenesday.Properties.NullText = "0000"
        Me.txt_total_wedenesday.Properties.ReadOnly = True
        Me.txt_total_wedenesday.Size = New System.Drawing.Size(75, 20)
        ToolTipTitleItem4.Text = "หมายเหตุ"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.txt_total_wedenesday.SuperTip = SuperToolTip3
        Me.txt_total_wedenesday.TabIndex = 286
        '
        'txt_total_saturday
        '
        Me.txt_total_saturday.Location = New System.Drawing.Point(15, 169)
        Me.txt_total_saturday.Name = "txt_total_saturday"
        Me.txt_total_saturday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_total_saturday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_total_saturday.Properties.Mask.EditMask = "c"
        Me.txt_total_saturday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_total_saturday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_total_saturday.Properties.NullText = "0000"
        Me.txt_total_saturday.Properties.ReadOnly = True
        Me.txt_total_saturday.Size = New System.Drawing.Size(77, 20)
        ToolTipTitleItem5.Text = "หมายเหตุ"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "ยอดคำนวณ"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.txt_total_saturday.SuperTip = SuperToolTip4
        Me.txt_total_saturday.TabIndex = 285
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.txt_tot_week)
        Me.GroupControl1.Controls.Add(Me.txt_tot_sat)
        Me.GroupControl1.Controls.Add(Me.Label17)
        Me.GroupControl1.Controls.Add(Me.Label18)
        Me.GroupControl1.Controls.Add(Me.txt_tot_fri)
        Me.GroupControl1.Controls.Add(Me.LabelControl40)
        Me.GroupControl1.Controls.Add(Me.LabelControl41)
        Me.GroupControl1.Controls.Add(Me.LabelControl38)
        Me.GroupControl1.Controls.Add(Me.LabelControl37)
        Me.GroupControl1.Controls.Add(Me.LabelControl36)
        Me.GroupControl1.Controls.Add(Me.LabelControl35)
        Me.GroupControl1.Controls.Add(Me.LabelControl39)
        Me.GroupControl1.Controls.Add(Me.txt_tot_monday)
        Me.GroupControl1.Controls.Add(Me.Label15)
        Me.GroupControl1.Controls.Add(Me.Label19)
        Me.GroupControl1.Controls.Add(Me.txt_tot_thu)
        Me.GroupControl1.Controls.Add(Me.txt_tot_diff)
        Me.GroupControl1.Controls.Add(Me.LabelControl34)
        Me.GroupControl1.Controls.Add(Me.LabelControl33)
        Me.GroupControl1.Controls.Add(Me.txt_tot_tuesday)
        Me.GroupControl1.Controls.Add(Me.Label12)
        Me.GroupControl1.Controls.Add(Me.Label13)
        Me.GroupControl1.Controls.Add(Me.txt_tot_wed)
        Me.GroupControl1.Controls.Add(Me.txt_tot_days)
        Me.GroupControl1.Controls.Add(Me.txt_total_tuesday)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.txt_total_monday)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Controls.Add(Me.txt_total_thursday)
        Me.GroupControl1.Controls.Add(Me.txt_tot_day)
        Me.GroupControl1.Controls.Add(Me.Label10)
        Me.GroupControl1.Controls.Add(Me.LabelControl21)
        Me.GroupControl1.Controls.Add(Me.Label11)
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.txt_total_wedenesday)
        Me.GroupControl1.Controls.Add(Me.LabelControl19)
        Me.GroupControl1.Controls.Add(Me.txt_total_saturday)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 39)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(336, 336)
        Me.GroupControl1.TabIndex = 293
        Me.GroupControl1.Text = "รายชื่อรับ"
        '
        'txt_tot_week
        '
        Me.txt_tot_week.Location = New System.Drawing.Point(15, 50)
        Me.txt_tot_week.Name = "txt_tot_week"
        Me.txt_tot_week.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_week.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_week.Properties.Mask.EditMask = "c"
        Me.txt_tot_week.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_week.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_week.Properties.NullText = "0000"
        Me.txt_tot_week.Properties.ReadOnly = True
        Me.txt_tot_week.Size = New System.Drawing.Size(77, 20)
        Me.txt_tot_week.TabIndex = 321
        '
        'txt_tot_sat
        '
        Me.txt_tot_sat.Location = New System.Drawing.Point(119, 50)
        Me.txt_tot_sat.Name = "txt_tot_sat"
        Me.txt_tot_sat.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_sat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_sat.Properties.Mask.EditMask = "c"
        Me.txt_tot_sat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_sat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_sat.Properties.NullText = "0000"
        Me.txt_tot_sat.Properties.ReadOnly = True
        Me.txt_tot_sat.Size = New System.Drawing.Size(75, 20)
        Me.txt_tot_sat.TabIndex = 322
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label17.Location = New System.Drawing.Point(98, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 20)
        Me.Label17.TabIndex = 323
        Me.Label17.Text = "+"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label18.Location = New System.Drawing.Point(200, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 20)
        Me.Label18.TabIndex = 324
        Me.Label18.Text = "="
        '
        'txt_tot_fri
        '
        Me.txt_tot_fri.Location = New System.Drawing.Point(225, 51)
        Me.txt_tot_fri.Name = "txt_tot_fri"
        Me.txt_tot_fri.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_fri.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_fri.Properties.Mask.EditMask = "c"
        Me.txt_tot_fri.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_fri.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_fri.Properties.NullText = "0000"
        Me.txt_tot_fri.Properties.ReadOnly = True
        Me.txt_tot_fri.Size = New System.Drawing.Size(81, 20)
        Me.txt_tot_fri.TabIndex = 325
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl40.Location = New System.Drawing.Point(236, 32)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl40.TabIndex = 326
        Me.LabelControl40.Text = "ยอดรวมติดลบ"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.Location = New System.Drawing.Point(39, 32)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl41.TabIndex = 327
        Me.LabelControl41.Text = "สัปดาห์หน้า"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Location = New System.Drawing.Point(152, 31)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl38.TabIndex = 328
        Me.LabelControl38.Text = "สัปดาห์นี้"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl37.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Location = New System.Drawing.Point(15, 268)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(81, 32)
        Me.LabelControl37.TabIndex = 312
        Me.LabelControl37.Text = "รวมของค้ำ/คืน"
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(129, 286)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl36.TabIndex = 311
        Me.LabelControl36.Text = "ยอดรวมเบิก"
        '
        'LabelControl35
        '
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.Location = New System.Drawing.Point(136, 218)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl35.TabIndex = 308
        Me.LabelControl35.Text = "ยอดรวมตั้ง"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl39.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl39.Location = New System.Drawing.Point(215, 200)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(81, 32)
        Me.LabelControl39.TabIndex = 306
        Me.LabelControl39.Text = "รวมของค้ำ/คืน"
        '
        'txt_tot_monday
        '
        Me.txt_tot_monday.Location = New System.Drawing.Point(225, 306)
        Me.txt_tot_monday.Name = "txt_tot_monday"
        Me.txt_tot_monday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_monday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_monday.Properties.Mask.EditMask = "c"
        Me.txt_tot_monday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_monday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_monday.Properties.NullText = "0000"
        Me.txt_tot_monday.Properties.ReadOnly = True
        Me.txt_tot_monday.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem6.Text = "หมายเหตุ"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "ลบด้วย <Icon เพิ่ม> จะได้เท่ากับยอดรวมทั้งหมด"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.txt_tot_monday.SuperTip = SuperToolTip5
        Me.txt_tot_monday.TabIndex = 305
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label15.Location = New System.Drawing.Point(200, 306)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 20)
        Me.Label15.TabIndex = 304
        Me.Label15.Text = "="
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label19.Location = New System.Drawing.Point(98, 306)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 20)
        Me.Label19.TabIndex = 303
        Me.Label19.Text = ""
        '
        'txt_tot_thu
        '
        Me.txt_tot_thu.Location = New System.Drawing.Point(119, 305)
        Me.txt_tot_thu.Name = "txt_tot_thu"
        Me.txt_tot_thu.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_thu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_thu.Properties.Mask.EditMask = "c"
        Me.txt_tot_thu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_thu.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_thu.Properties.NullText = "0000"
        Me.txt_tot_thu.Properties.ReadOnly = True
        Me.txt_tot_thu.Size = New System.Drawing.Size(75, 20)
        Me.txt_tot_thu.TabIndex = 302
        '
        'txt_tot_diff
        '
        Me.txt_tot_diff.Location = New System.Drawing.Point(15, 305)
        Me.txt_tot_diff.Name = "txt_tot_diff"
        Me.txt_tot_diff.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_diff.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_diff.Properties.Mask.EditMask = "c"
        Me.txt_tot_diff.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_diff.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_diff.Properties.NullText = "0000"
        Me.txt_tot_diff.Properties.ReadOnly = True
        Me.txt_tot_diff.Size = New System.Drawing.Size(77, 20)
        Me.txt_tot_diff.TabIndex = 301
        '
        'LabelControl34
        '
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl34.Location = New System.Drawing.Point(27, 218)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl34.TabIndex = 299
        Me.LabelControl34.Text = "สรุปยอดรวม"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl33.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(225, 268)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(65, 32)
        Me.LabelControl33.TabIndex = 298
        Me.LabelControl33.Text = "รวมยอดคำนวณ"
        '
        'txt_tot_tuesday
        '
        Me.txt_tot_tuesday.Location = New System.Drawing.Point(225, 238)
        Me.txt_tot_tuesday.Name = "txt_tot_tuesday"
        Me.txt_tot_tuesday.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_tuesday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_tuesday.Properties.Mask.EditMask = "c"
        Me.txt_tot_tuesday.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_tuesday.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_tuesday.Properties.NullText = "0000"
        Me.txt_tot_tuesday.Properties.ReadOnly = True
        Me.txt_tot_tuesday.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem8.Text = "หมายเหตุ"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txt_tot_tuesday.SuperTip = SuperToolTip6
        Me.txt_tot_tuesday.TabIndex = 297
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label12.Location = New System.Drawing.Point(200, 238)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 20)
        Me.Label12.TabIndex = 296
        Me.Label12.Text = "="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label13.Location = New System.Drawing.Point(98, 238)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 20)
        Me.Label13.TabIndex = 295
        Me.Label13.Text = "+"
        '
        'txt_tot_wed
        '
        Me.txt_tot_wed.Location = New System.Drawing.Point(119, 237)
        Me.txt_tot_wed.Name = "txt_tot_wed"
        Me.txt_tot_wed.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_wed.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_wed.Properties.Mask.EditMask = "c"
        Me.txt_tot_wed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_wed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_wed.Properties.NullText = "0000"
        Me.txt_tot_wed.Properties.ReadOnly = True
        Me.txt_tot_wed.Size = New System.Drawing.Size(75, 20)
        Me.txt_tot_wed.TabIndex = 294
        '
        'txt_tot_days
        '
        Me.txt_tot_days.Location = New System.Drawing.Point(15, 237)
        Me.txt_tot_days.Name = "txt_tot_days"
        Me.txt_tot_days.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tot_days.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tot_days.Properties.Mask.EditMask = "c"
        Me.txt_tot_days.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tot_days.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tot_days.Properties.NullText = "0000"
        Me.txt_tot_days.Properties.ReadOnly = True
        Me.txt_tot_days.Size = New System.Drawing.Size(77, 20)
        ToolTipTitleItem9.Text = "หมายเหตุ"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.txt_tot_days.SuperTip = SuperToolTip7
        Me.txt_tot_days.TabIndex = 293
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = ImageResources.GetBitmap0062()
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(324, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(23, 20)
        Me.SimpleButton1.TabIndex = 324
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.ToolTip = "เรียกใช้ข้อมูล"
        '
        'txt_tim_shaciet
        '
        Me.txt_tim_shaciet.Location = New System.Drawing.Point(237, 12)
        Me.txt_tim_shaciet.Name = "txt_tim_shaciet"
        Me.txt_tim_shaciet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txt_tim_shaciet.Properties.Appearance.Options.UseFont = True
        Me.txt_tim_shaciet.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_tim_shaciet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_tim_shaciet.Properties.Mask.EditMask = "c"
        Me.txt_tim_shaciet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txt_tim_shaciet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_tim_shaciet.Properties.NullText = "0000"
        Me.txt_tim_shaciet.Properties.ReadOnly = True
        Me.txt_tim_shaciet.Size = New System.Drawing.Size(81, 20)
        Me.txt_tim_shaciet.TabIndex = 322
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(93, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(138, 13)
        Me.LabelControl3.TabIndex = 323
        Me.LabelControl3.Text = "หาค่าคู่ค้ำย้อนหลัง 3 เดือน"
        '
        'DifferenceCalculatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 393)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.txt_tim_shaciet)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.Name = "DifferenceCalculatorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายชื่อรับ"
        CType(Me.txt_tot_day.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_total_monday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_total_tuesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_total_thursday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_total_wedenesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_total_saturday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txt_tot_week.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_sat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_fri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_monday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_thu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_diff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_tuesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_wed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tot_days.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tim_shaciet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_tot_day As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_total_monday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_total_tuesday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_total_thursday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_total_wedenesday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_total_saturday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tot_monday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_tot_thu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tot_diff As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tot_tuesday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_tot_wed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tot_days As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tot_week As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tot_sat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_tot_fri As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txt_tim_shaciet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
