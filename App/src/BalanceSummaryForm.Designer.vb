<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BalanceSummaryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BalanceSummaryForm))
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BalanceRow2 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondOperatorRow2 = New System.Windows.Forms.Label()
        Me.FirstOperatorRow2 = New System.Windows.Forms.Label()
        Me.OutgoingRow2 = New DevExpress.XtraEditors.TextEdit()
        Me.IncomingRow2 = New DevExpress.XtraEditors.TextEdit()
        Me.BalanceCaption = New DevExpress.XtraEditors.LabelControl()
        Me.IncomingCaption = New DevExpress.XtraEditors.LabelControl()
        Me.OutgoingCaption = New DevExpress.XtraEditors.LabelControl()
        Me.OutgoingFooterNote = New DevExpress.XtraEditors.LabelControl()
        Me.IncomingFooterNote = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceFooterNote = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceRow3 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondOperatorRow3 = New System.Windows.Forms.Label()
        Me.FirstOperatorRow3 = New System.Windows.Forms.Label()
        Me.OutgoingRow3 = New DevExpress.XtraEditors.TextEdit()
        Me.IncomingRow3 = New DevExpress.XtraEditors.TextEdit()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncomingRow1 = New DevExpress.XtraEditors.TextEdit()
        Me.OutgoingRow1 = New DevExpress.XtraEditors.TextEdit()
        Me.FirstOperatorRow1 = New System.Windows.Forms.Label()
        Me.SecondOperatorRow1 = New System.Windows.Forms.Label()
        Me.BalanceRow1 = New DevExpress.XtraEditors.TextEdit()
        Me.BalanceHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IncomingHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OutgoingHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LegendNote = New DevExpress.XtraEditors.LabelControl()
        Me.OutgoingNoteRow5 = New DevExpress.XtraEditors.LabelControl()
        Me.OutgoingCaptionRow4 = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceNoteRow4 = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceRow5 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondOperatorRow5 = New System.Windows.Forms.Label()
        Me.FirstOperatorRow5 = New System.Windows.Forms.Label()
        Me.OutgoingRow5 = New DevExpress.XtraEditors.TextEdit()
        Me.IncomingRow5 = New DevExpress.XtraEditors.TextEdit()
        Me.IncomingCaptionRow4 = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceNoteRow5 = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceRow4 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondOperatorRow4 = New System.Windows.Forms.Label()
        Me.FirstOperatorRow4 = New System.Windows.Forms.Label()
        Me.OutgoingRow4 = New DevExpress.XtraEditors.TextEdit()
        Me.IncomingRow4 = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryAmount = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SyncButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenAgxButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenAtnButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenAblButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailGrid = New DevExpress.XtraGrid.GridControl()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OpenAzwButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MarkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenAphButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BalanceRow2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutgoingRow2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomingRow2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceRow3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutgoingRow3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomingRow3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.IncomingRow1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutgoingRow1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceRow1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceRow5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutgoingRow5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomingRow5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceRow4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutgoingRow4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomingRow4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BalanceRow2
        '
        Me.BalanceRow2.Location = New System.Drawing.Point(227, 121)
        Me.BalanceRow2.Name = CallerVerifier.GetString2(-1144279391)
        Me.BalanceRow2.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.BalanceRow2.Properties.Appearance.Options.UseFont = True
        Me.BalanceRow2.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceRow2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceRow2.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.BalanceRow2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceRow2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceRow2.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.BalanceRow2.Properties.ReadOnly = True
        Me.BalanceRow2.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1144830237)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BalanceRow2.SuperTip = SuperToolTip1
        Me.BalanceRow2.TabIndex = 1
        '
        'SecondOperatorRow2
        '
        Me.SecondOperatorRow2.AutoSize = True
        Me.SecondOperatorRow2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondOperatorRow2.Location = New System.Drawing.Point(202, 121)
        Me.SecondOperatorRow2.Name = CallerVerifier.GetString2(-1144830442)
        Me.SecondOperatorRow2.Size = New System.Drawing.Size(19, 20)
        Me.SecondOperatorRow2.TabIndex = 253
        Me.SecondOperatorRow2.Text = CallerVerifier.GetString2(-1144252835)
        '
        'FirstOperatorRow2
        '
        Me.FirstOperatorRow2.AutoSize = True
        Me.FirstOperatorRow2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstOperatorRow2.Location = New System.Drawing.Point(100, 121)
        Me.FirstOperatorRow2.Name = CallerVerifier.GetString2(-1144345088)
        Me.FirstOperatorRow2.Size = New System.Drawing.Size(15, 20)
        Me.FirstOperatorRow2.TabIndex = 252
        Me.FirstOperatorRow2.Text = CallerVerifier.GetString2(-1144104199)
        '
        'OutgoingRow2
        '
        Me.OutgoingRow2.Location = New System.Drawing.Point(121, 120)
        Me.OutgoingRow2.Name = CallerVerifier.GetString2(-1144829984)
        Me.OutgoingRow2.Properties.Appearance.Options.UseTextOptions = True
        Me.OutgoingRow2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OutgoingRow2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OutgoingRow2.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144344607), GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.OutgoingRow2.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144011333))
        Me.OutgoingRow2.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.OutgoingRow2.Properties.ReadOnly = True
        Me.OutgoingRow2.Size = New System.Drawing.Size(75, 20)
        Me.OutgoingRow2.TabIndex = 251
        '
        'IncomingRow2
        '
        Me.IncomingRow2.Location = New System.Drawing.Point(17, 120)
        Me.IncomingRow2.Name = CallerVerifier.GetString2(-1144155168)
        Me.IncomingRow2.Properties.Appearance.Options.UseTextOptions = True
        Me.IncomingRow2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IncomingRow2.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.IncomingRow2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.IncomingRow2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.IncomingRow2.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.IncomingRow2.Properties.ReadOnly = True
        Me.IncomingRow2.Size = New System.Drawing.Size(77, 20)
        Me.IncomingRow2.TabIndex = 250
        '
        'BalanceCaption
        '
        Me.BalanceCaption.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.BalanceCaption.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BalanceCaption.Appearance.Options.UseFont = True
        Me.BalanceCaption.Appearance.Options.UseForeColor = True
        Me.BalanceCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BalanceCaption.Location = New System.Drawing.Point(238, 102)
        Me.BalanceCaption.Name = CallerVerifier.GetString2(-1144226502)
        Me.BalanceCaption.Size = New System.Drawing.Size(52, 13)
        Me.BalanceCaption.TabIndex = 255
        Me.BalanceCaption.Text = CallerVerifier.GetString2(-1144357670)
        '
        'IncomingCaption
        '
        Me.IncomingCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.IncomingCaption.Location = New System.Drawing.Point(52, 101)
        Me.IncomingCaption.Name = CallerVerifier.GetString2(-1144102510)
        Me.IncomingCaption.Size = New System.Drawing.Size(35, 13)
        Me.IncomingCaption.TabIndex = 256
        Me.IncomingCaption.Text = CallerVerifier.GetString2(-1144024232)
        '
        'OutgoingCaption
        '
        Me.OutgoingCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OutgoingCaption.Location = New System.Drawing.Point(154, 101)
        Me.OutgoingCaption.Name = CallerVerifier.GetString2(-1144102443)
        Me.OutgoingCaption.Size = New System.Drawing.Size(45, 13)
        Me.OutgoingCaption.TabIndex = 257
        Me.OutgoingCaption.Text = CallerVerifier.GetString2(-1144023861)
        '
        'OutgoingFooterNote
        '
        Me.OutgoingFooterNote.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OutgoingFooterNote.Location = New System.Drawing.Point(138, 166)
        Me.OutgoingFooterNote.Name = CallerVerifier.GetString2(-1144102857)
        Me.OutgoingFooterNote.Size = New System.Drawing.Size(58, 13)
        Me.OutgoingFooterNote.TabIndex = 292
        Me.OutgoingFooterNote.Text = CallerVerifier.GetString2(-1144829967)
        '
        'IncomingFooterNote
        '
        Me.IncomingFooterNote.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.IncomingFooterNote.Location = New System.Drawing.Point(29, 166)
        Me.IncomingFooterNote.Name = CallerVerifier.GetString2(-1144058806)
        Me.IncomingFooterNote.Size = New System.Drawing.Size(65, 13)
        Me.IncomingFooterNote.TabIndex = 291
        Me.IncomingFooterNote.Text = CallerVerifier.GetString2(-1144829986)
        '
        'BalanceFooterNote
        '
        Me.BalanceFooterNote.Appearance.Options.UseTextOptions = True
        Me.BalanceFooterNote.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BalanceFooterNote.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BalanceFooterNote.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BalanceFooterNote.Location = New System.Drawing.Point(227, 148)
        Me.BalanceFooterNote.Name = CallerVerifier.GetString2(-1144058742)
        Me.BalanceFooterNote.Size = New System.Drawing.Size(65, 32)
        Me.BalanceFooterNote.TabIndex = 290
        Me.BalanceFooterNote.Text = CallerVerifier.GetString2(-1144830023)
        '
        'BalanceRow3
        '
        Me.BalanceRow3.Location = New System.Drawing.Point(227, 186)
        Me.BalanceRow3.Name = CallerVerifier.GetString2(-1144830102)
        Me.BalanceRow3.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceRow3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceRow3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.BalanceRow3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceRow3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceRow3.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.BalanceRow3.Properties.ReadOnly = True
        Me.BalanceRow3.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144830085)
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144829812)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.BalanceRow3.SuperTip = SuperToolTip2
        Me.BalanceRow3.TabIndex = 289
        '
        'SecondOperatorRow3
        '
        Me.SecondOperatorRow3.AutoSize = True
        Me.SecondOperatorRow3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondOperatorRow3.Location = New System.Drawing.Point(202, 186)
        Me.SecondOperatorRow3.Name = CallerVerifier.GetString2(-1144058882)
        Me.SecondOperatorRow3.Size = New System.Drawing.Size(19, 20)
        Me.SecondOperatorRow3.TabIndex = 288
        Me.SecondOperatorRow3.Text = CallerVerifier.GetString2(-1144252835)
        '
        'FirstOperatorRow3
        '
        Me.FirstOperatorRow3.AutoSize = True
        Me.FirstOperatorRow3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstOperatorRow3.Location = New System.Drawing.Point(100, 186)
        Me.FirstOperatorRow3.Name = CallerVerifier.GetString2(-1144059376)
        Me.FirstOperatorRow3.Size = New System.Drawing.Size(15, 20)
        Me.FirstOperatorRow3.TabIndex = 287
        Me.FirstOperatorRow3.Text = CallerVerifier.GetString2(-1144104199)
        '
        'OutgoingRow3
        '
        Me.OutgoingRow3.Location = New System.Drawing.Point(121, 185)
        Me.OutgoingRow3.Name = CallerVerifier.GetString2(-1144829589)
        Me.OutgoingRow3.Properties.Appearance.Options.UseTextOptions = True
        Me.OutgoingRow3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OutgoingRow3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.OutgoingRow3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OutgoingRow3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OutgoingRow3.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.OutgoingRow3.Properties.ReadOnly = True
        Me.OutgoingRow3.Size = New System.Drawing.Size(75, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144829595)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OutgoingRow3.SuperTip = SuperToolTip3
        Me.OutgoingRow3.TabIndex = 286
        '
        'IncomingRow3
        '
        Me.IncomingRow3.Location = New System.Drawing.Point(17, 185)
        Me.IncomingRow3.Name = CallerVerifier.GetString2(-1144829250)
        Me.IncomingRow3.Properties.Appearance.Options.UseTextOptions = True
        Me.IncomingRow3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IncomingRow3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.IncomingRow3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.IncomingRow3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.IncomingRow3.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.IncomingRow3.Properties.ReadOnly = True
        Me.IncomingRow3.Size = New System.Drawing.Size(77, 20)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144829304)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.IncomingRow3.SuperTip = SuperToolTip4
        Me.IncomingRow3.TabIndex = 285
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.IncomingRow1)
        Me.InputGroup.Controls.Add(Me.OutgoingRow1)
        Me.InputGroup.Controls.Add(Me.FirstOperatorRow1)
        Me.InputGroup.Controls.Add(Me.SecondOperatorRow1)
        Me.InputGroup.Controls.Add(Me.BalanceRow1)
        Me.InputGroup.Controls.Add(Me.BalanceHeaderLabel)
        Me.InputGroup.Controls.Add(Me.IncomingHeaderLabel)
        Me.InputGroup.Controls.Add(Me.OutgoingHeaderLabel)
        Me.InputGroup.Controls.Add(Me.LegendNote)
        Me.InputGroup.Controls.Add(Me.OutgoingNoteRow5)
        Me.InputGroup.Controls.Add(Me.OutgoingCaptionRow4)
        Me.InputGroup.Controls.Add(Me.BalanceNoteRow4)
        Me.InputGroup.Controls.Add(Me.BalanceRow5)
        Me.InputGroup.Controls.Add(Me.SecondOperatorRow5)
        Me.InputGroup.Controls.Add(Me.FirstOperatorRow5)
        Me.InputGroup.Controls.Add(Me.OutgoingRow5)
        Me.InputGroup.Controls.Add(Me.IncomingRow5)
        Me.InputGroup.Controls.Add(Me.IncomingCaptionRow4)
        Me.InputGroup.Controls.Add(Me.BalanceNoteRow5)
        Me.InputGroup.Controls.Add(Me.BalanceRow4)
        Me.InputGroup.Controls.Add(Me.SecondOperatorRow4)
        Me.InputGroup.Controls.Add(Me.FirstOperatorRow4)
        Me.InputGroup.Controls.Add(Me.OutgoingRow4)
        Me.InputGroup.Controls.Add(Me.IncomingRow4)
        Me.InputGroup.Controls.Add(Me.IncomingRow2)
        Me.InputGroup.Controls.Add(Me.OutgoingFooterNote)
        Me.InputGroup.Controls.Add(Me.OutgoingRow2)
        Me.InputGroup.Controls.Add(Me.IncomingFooterNote)
        Me.InputGroup.Controls.Add(Me.FirstOperatorRow2)
        Me.InputGroup.Controls.Add(Me.BalanceFooterNote)
        Me.InputGroup.Controls.Add(Me.SecondOperatorRow2)
        Me.InputGroup.Controls.Add(Me.BalanceRow3)
        Me.InputGroup.Controls.Add(Me.BalanceRow2)
        Me.InputGroup.Controls.Add(Me.SecondOperatorRow3)
        Me.InputGroup.Controls.Add(Me.BalanceCaption)
        Me.InputGroup.Controls.Add(Me.FirstOperatorRow3)
        Me.InputGroup.Controls.Add(Me.IncomingCaption)
        Me.InputGroup.Controls.Add(Me.OutgoingRow3)
        Me.InputGroup.Controls.Add(Me.OutgoingCaption)
        Me.InputGroup.Controls.Add(Me.IncomingRow3)
        Me.InputGroup.Location = New System.Drawing.Point(12, 44)
        Me.InputGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.InputGroup.Size = New System.Drawing.Size(336, 383)
        Me.InputGroup.TabIndex = 293
        Me.InputGroup.Text = CallerVerifier.GetString2(-1144829423)
        '
        'IncomingRow1
        '
        Me.IncomingRow1.Location = New System.Drawing.Point(17, 63)
        Me.IncomingRow1.Name = CallerVerifier.GetString2(-1144828986)
        Me.IncomingRow1.Properties.Appearance.Options.UseTextOptions = True
        Me.IncomingRow1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IncomingRow1.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.IncomingRow1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.IncomingRow1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.IncomingRow1.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.IncomingRow1.Properties.ReadOnly = True
        Me.IncomingRow1.Size = New System.Drawing.Size(77, 20)
        Me.IncomingRow1.TabIndex = 313
        '
        'OutgoingRow1
        '
        Me.OutgoingRow1.Location = New System.Drawing.Point(121, 63)
        Me.OutgoingRow1.Name = CallerVerifier.GetString2(-1144828969)
        Me.OutgoingRow1.Properties.Appearance.Options.UseTextOptions = True
        Me.OutgoingRow1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OutgoingRow1.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.OutgoingRow1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OutgoingRow1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OutgoingRow1.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.OutgoingRow1.Properties.ReadOnly = True
        Me.OutgoingRow1.Size = New System.Drawing.Size(75, 20)
        Me.OutgoingRow1.TabIndex = 314
        '
        'FirstOperatorRow1
        '
        Me.FirstOperatorRow1.AutoSize = True
        Me.FirstOperatorRow1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstOperatorRow1.Location = New System.Drawing.Point(100, 64)
        Me.FirstOperatorRow1.Name = CallerVerifier.GetString2(-1144327817)
        Me.FirstOperatorRow1.Size = New System.Drawing.Size(15, 20)
        Me.FirstOperatorRow1.TabIndex = 315
        Me.FirstOperatorRow1.Text = CallerVerifier.GetString2(-1144104199)
        '
        'SecondOperatorRow1
        '
        Me.SecondOperatorRow1.AutoSize = True
        Me.SecondOperatorRow1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondOperatorRow1.Location = New System.Drawing.Point(202, 64)
        Me.SecondOperatorRow1.Name = CallerVerifier.GetString2(-1144328126)
        Me.SecondOperatorRow1.Size = New System.Drawing.Size(19, 20)
        Me.SecondOperatorRow1.TabIndex = 316
        Me.SecondOperatorRow1.Text = CallerVerifier.GetString2(-1144252835)
        '
        'BalanceRow1
        '
        Me.BalanceRow1.Location = New System.Drawing.Point(227, 64)
        Me.BalanceRow1.Name = CallerVerifier.GetString2(-1144452820)
        Me.BalanceRow1.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceRow1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceRow1.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.BalanceRow1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceRow1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceRow1.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.BalanceRow1.Properties.ReadOnly = True
        Me.BalanceRow1.Size = New System.Drawing.Size(81, 20)
        Me.BalanceRow1.TabIndex = 317
        '
        'BalanceHeaderLabel
        '
        Me.BalanceHeaderLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BalanceHeaderLabel.Appearance.Options.UseForeColor = True
        Me.BalanceHeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BalanceHeaderLabel.Location = New System.Drawing.Point(238, 45)
        Me.BalanceHeaderLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.BalanceHeaderLabel.Size = New System.Drawing.Size(51, 13)
        Me.BalanceHeaderLabel.TabIndex = 318
        Me.BalanceHeaderLabel.Text = CallerVerifier.GetString2(-1144829023)
        '
        'IncomingHeaderLabel
        '
        Me.IncomingHeaderLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.IncomingHeaderLabel.Appearance.Options.UseForeColor = True
        Me.IncomingHeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.IncomingHeaderLabel.Location = New System.Drawing.Point(41, 45)
        Me.IncomingHeaderLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.IncomingHeaderLabel.Size = New System.Drawing.Size(46, 13)
        Me.IncomingHeaderLabel.TabIndex = 319
        Me.IncomingHeaderLabel.Text = CallerVerifier.GetString2(-1144465910)
        '
        'OutgoingHeaderLabel
        '
        Me.OutgoingHeaderLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.OutgoingHeaderLabel.Appearance.Options.UseForeColor = True
        Me.OutgoingHeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OutgoingHeaderLabel.Location = New System.Drawing.Point(154, 44)
        Me.OutgoingHeaderLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.OutgoingHeaderLabel.Size = New System.Drawing.Size(43, 13)
        Me.OutgoingHeaderLabel.TabIndex = 320
        Me.OutgoingHeaderLabel.Text = CallerVerifier.GetString2(-1144059873)
        '
        'LegendNote
        '
        Me.LegendNote.Appearance.Options.UseTextOptions = True
        Me.LegendNote.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LegendNote.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LegendNote.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LegendNote.Location = New System.Drawing.Point(17, 284)
        Me.LegendNote.Name = CallerVerifier.GetString2(-1144226722)
        Me.LegendNote.Size = New System.Drawing.Size(81, 32)
        Me.LegendNote.TabIndex = 312
        Me.LegendNote.Text = CallerVerifier.GetString2(-1144829046)
        '
        'OutgoingNoteRow5
        '
        Me.OutgoingNoteRow5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OutgoingNoteRow5.Location = New System.Drawing.Point(131, 302)
        Me.OutgoingNoteRow5.Name = CallerVerifier.GetString2(-1144058969)
        Me.OutgoingNoteRow5.Size = New System.Drawing.Size(65, 13)
        Me.OutgoingNoteRow5.TabIndex = 311
        Me.OutgoingNoteRow5.Text = CallerVerifier.GetString2(-1144829986)
        '
        'OutgoingCaptionRow4
        '
        Me.OutgoingCaptionRow4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OutgoingCaptionRow4.Location = New System.Drawing.Point(138, 234)
        Me.OutgoingCaptionRow4.Name = CallerVerifier.GetString2(-1144232473)
        Me.OutgoingCaptionRow4.Size = New System.Drawing.Size(58, 13)
        Me.OutgoingCaptionRow4.TabIndex = 308
        Me.OutgoingCaptionRow4.Text = CallerVerifier.GetString2(-1144829967)
        '
        'BalanceNoteRow4
        '
        Me.BalanceNoteRow4.Appearance.Options.UseTextOptions = True
        Me.BalanceNoteRow4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BalanceNoteRow4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BalanceNoteRow4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BalanceNoteRow4.Location = New System.Drawing.Point(217, 216)
        Me.BalanceNoteRow4.Name = CallerVerifier.GetString2(-1144226547)
        Me.BalanceNoteRow4.Size = New System.Drawing.Size(81, 32)
        Me.BalanceNoteRow4.TabIndex = 306
        Me.BalanceNoteRow4.Text = CallerVerifier.GetString2(-1144829046)
        '
        'BalanceRow5
        '
        Me.BalanceRow5.Location = New System.Drawing.Point(227, 322)
        Me.BalanceRow5.Name = CallerVerifier.GetString2(-1144829071)
        Me.BalanceRow5.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceRow5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceRow5.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.BalanceRow5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceRow5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceRow5.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.BalanceRow5.Properties.ReadOnly = True
        Me.BalanceRow5.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144829116)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.BalanceRow5.SuperTip = SuperToolTip5
        Me.BalanceRow5.TabIndex = 305
        '
        'SecondOperatorRow5
        '
        Me.SecondOperatorRow5.AutoSize = True
        Me.SecondOperatorRow5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondOperatorRow5.Location = New System.Drawing.Point(202, 322)
        Me.SecondOperatorRow5.Name = CallerVerifier.GetString2(-1144204868)
        Me.SecondOperatorRow5.Size = New System.Drawing.Size(19, 20)
        Me.SecondOperatorRow5.TabIndex = 304
        Me.SecondOperatorRow5.Text = CallerVerifier.GetString2(-1144252835)
        '
        'FirstOperatorRow5
        '
        Me.FirstOperatorRow5.AutoSize = True
        Me.FirstOperatorRow5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstOperatorRow5.Location = New System.Drawing.Point(100, 322)
        Me.FirstOperatorRow5.Name = CallerVerifier.GetString2(-1144327873)
        Me.FirstOperatorRow5.Size = New System.Drawing.Size(19, 20)
        Me.FirstOperatorRow5.TabIndex = 303
        Me.FirstOperatorRow5.Text = CallerVerifier.GetString2(-1144828889)
        '
        'OutgoingRow5
        '
        Me.OutgoingRow5.Location = New System.Drawing.Point(121, 321)
        Me.OutgoingRow5.Name = CallerVerifier.GetString2(-1144828865)
        Me.OutgoingRow5.Properties.Appearance.Options.UseTextOptions = True
        Me.OutgoingRow5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OutgoingRow5.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.OutgoingRow5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OutgoingRow5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OutgoingRow5.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.OutgoingRow5.Properties.ReadOnly = True
        Me.OutgoingRow5.Size = New System.Drawing.Size(75, 20)
        Me.OutgoingRow5.TabIndex = 302
        '
        'IncomingRow5
        '
        Me.IncomingRow5.Location = New System.Drawing.Point(17, 321)
        Me.IncomingRow5.Name = CallerVerifier.GetString2(-1144828920)
        Me.IncomingRow5.Properties.Appearance.Options.UseTextOptions = True
        Me.IncomingRow5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IncomingRow5.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.IncomingRow5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.IncomingRow5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.IncomingRow5.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.IncomingRow5.Properties.ReadOnly = True
        Me.IncomingRow5.Size = New System.Drawing.Size(77, 20)
        Me.IncomingRow5.TabIndex = 301
        '
        'IncomingCaptionRow4
        '
        Me.IncomingCaptionRow4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.IncomingCaptionRow4.Location = New System.Drawing.Point(29, 234)
        Me.IncomingCaptionRow4.Name = CallerVerifier.GetString2(-1144056505)
        Me.IncomingCaptionRow4.Size = New System.Drawing.Size(44, 13)
        Me.IncomingCaptionRow4.TabIndex = 299
        Me.IncomingCaptionRow4.Text = CallerVerifier.GetString2(-1144357670)
        '
        'BalanceNoteRow5
        '
        Me.BalanceNoteRow5.Appearance.Options.UseTextOptions = True
        Me.BalanceNoteRow5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BalanceNoteRow5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BalanceNoteRow5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BalanceNoteRow5.Location = New System.Drawing.Point(227, 284)
        Me.BalanceNoteRow5.Name = CallerVerifier.GetString2(-1144054149)
        Me.BalanceNoteRow5.Size = New System.Drawing.Size(65, 32)
        Me.BalanceNoteRow5.TabIndex = 298
        Me.BalanceNoteRow5.Text = CallerVerifier.GetString2(-1144828904)
        '
        'BalanceRow4
        '
        Me.BalanceRow4.Location = New System.Drawing.Point(227, 254)
        Me.BalanceRow4.Name = CallerVerifier.GetString2(-1144828429)
        Me.BalanceRow4.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceRow4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceRow4.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.BalanceRow4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceRow4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceRow4.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.BalanceRow4.Properties.ReadOnly = True
        Me.BalanceRow4.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.BalanceRow4.SuperTip = SuperToolTip6
        Me.BalanceRow4.TabIndex = 297
        '
        'SecondOperatorRow4
        '
        Me.SecondOperatorRow4.AutoSize = True
        Me.SecondOperatorRow4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondOperatorRow4.Location = New System.Drawing.Point(202, 254)
        Me.SecondOperatorRow4.Name = CallerVerifier.GetString2(-1144327548)
        Me.SecondOperatorRow4.Size = New System.Drawing.Size(19, 20)
        Me.SecondOperatorRow4.TabIndex = 296
        Me.SecondOperatorRow4.Text = CallerVerifier.GetString2(-1144252835)
        '
        'FirstOperatorRow4
        '
        Me.FirstOperatorRow4.AutoSize = True
        Me.FirstOperatorRow4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144345029), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstOperatorRow4.Location = New System.Drawing.Point(100, 254)
        Me.FirstOperatorRow4.Name = CallerVerifier.GetString2(-1144327460)
        Me.FirstOperatorRow4.Size = New System.Drawing.Size(15, 20)
        Me.FirstOperatorRow4.TabIndex = 295
        Me.FirstOperatorRow4.Text = CallerVerifier.GetString2(-1144104199)
        '
        'OutgoingRow4
        '
        Me.OutgoingRow4.Location = New System.Drawing.Point(121, 253)
        Me.OutgoingRow4.Name = CallerVerifier.GetString2(-1144828477)
        Me.OutgoingRow4.Properties.Appearance.Options.UseTextOptions = True
        Me.OutgoingRow4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OutgoingRow4.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.OutgoingRow4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OutgoingRow4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OutgoingRow4.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.OutgoingRow4.Properties.ReadOnly = True
        Me.OutgoingRow4.Size = New System.Drawing.Size(75, 20)
        Me.OutgoingRow4.TabIndex = 294
        '
        'IncomingRow4
        '
        Me.IncomingRow4.Location = New System.Drawing.Point(17, 253)
        Me.IncomingRow4.Name = CallerVerifier.GetString2(-1144828452)
        Me.IncomingRow4.Properties.Appearance.Options.UseTextOptions = True
        Me.IncomingRow4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IncomingRow4.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.IncomingRow4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.IncomingRow4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.IncomingRow4.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.IncomingRow4.Properties.ReadOnly = True
        Me.IncomingRow4.Size = New System.Drawing.Size(77, 20)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1144828500)
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.IncomingRow4.SuperTip = SuperToolTip7
        Me.IncomingRow4.TabIndex = 293
        '
        'SummaryAmount
        '
        Me.SummaryAmount.Location = New System.Drawing.Point(238, 12)
        Me.SummaryAmount.Name = CallerVerifier.GetString2(-1144828545)
        Me.SummaryAmount.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SummaryAmount.Properties.Appearance.Options.UseFont = True
        Me.SummaryAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.SummaryAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SummaryAmount.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.SummaryAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SummaryAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SummaryAmount.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.SummaryAmount.Properties.ReadOnly = True
        Me.SummaryAmount.Size = New System.Drawing.Size(81, 20)
        Me.SummaryAmount.TabIndex = 319
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(94, 15)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.TitleLabel.Size = New System.Drawing.Size(138, 13)
        Me.TitleLabel.TabIndex = 320
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144828605)
        '
        'SyncButton
        '
        Me.SyncButton.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.SyncButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SyncButton.Location = New System.Drawing.Point(325, 12)
        Me.SyncButton.Name = CallerVerifier.GetString2(-1144237430)
        Me.SyncButton.Size = New System.Drawing.Size(23, 20)
        Me.SyncButton.TabIndex = 321
        Me.SyncButton.TabStop = False
        Me.SyncButton.ToolTip = CallerVerifier.GetString2(-1144828622)
        '
        'OpenAgxButton
        '
        Me.OpenAgxButton.ImageOptions.Image = ImageResources.GetBitmap273()
        Me.OpenAgxButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenAgxButton.Location = New System.Drawing.Point(354, 12)
        Me.OpenAgxButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.OpenAgxButton.Size = New System.Drawing.Size(225, 33)
        Me.OpenAgxButton.TabIndex = 548
        Me.OpenAgxButton.TabStop = False
        Me.OpenAgxButton.Text = CallerVerifier.GetString2(-1144828247)
        '
        'OpenAtnButton
        '
        Me.OpenAtnButton.ImageOptions.Image = ImageResources.GetBitmap091()
        Me.OpenAtnButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenAtnButton.Location = New System.Drawing.Point(354, 52)
        Me.OpenAtnButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.OpenAtnButton.Size = New System.Drawing.Size(225, 33)
        Me.OpenAtnButton.TabIndex = 549
        Me.OpenAtnButton.TabStop = False
        Me.OpenAtnButton.Text = CallerVerifier.GetString2(-1144828262)
        '
        'OpenAblButton
        '
        Me.OpenAblButton.ImageOptions.Image = ImageResources.GetBitmap0452()
        Me.OpenAblButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenAblButton.Location = New System.Drawing.Point(354, 92)
        Me.OpenAblButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.OpenAblButton.Size = New System.Drawing.Size(225, 33)
        Me.OpenAblButton.TabIndex = 550
        Me.OpenAblButton.TabStop = False
        Me.OpenAblButton.Text = CallerVerifier.GetString2(-1144302581)
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap050()
        Me.PrintButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.PrintButton.Location = New System.Drawing.Point(354, 321)
        Me.PrintButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.PrintButton.Size = New System.Drawing.Size(223, 33)
        Me.PrintButton.TabIndex = 551
        Me.PrintButton.TabStop = False
        Me.PrintButton.Text = CallerVerifier.GetString2(-1144828297)
        '
        'GridGroup
        '
        Me.GridGroup.Controls.Add(Me.DetailGrid)
        Me.GridGroup.Location = New System.Drawing.Point(354, 132)
        Me.GridGroup.Name = CallerVerifier.GetString2(-1144146479)
        Me.GridGroup.Size = New System.Drawing.Size(225, 183)
        Me.GridGroup.TabIndex = 552
        Me.GridGroup.Text = CallerVerifier.GetString2(-1144828297)
        '
        'DetailGrid
        '
        Me.DetailGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailGrid.Location = New System.Drawing.Point(2, 23)
        Me.DetailGrid.MainView = Me.DetailView
        Me.DetailGrid.Name = CallerVerifier.GetString2(-1144828382)
        Me.DetailGrid.Size = New System.Drawing.Size(221, 158)
        Me.DetailGrid.TabIndex = 14
        Me.DetailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailView})
        '
        'DetailView
        '
        Me.DetailView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DetailView.Appearance.GroupRow.Options.UseFont = True
        Me.DetailView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DetailView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailView.Appearance.Row.Options.UseFont = True
        Me.DetailView.ColumnPanelRowHeight = 40
        Me.DetailView.GridControl = Me.DetailGrid
        Me.DetailView.Name = CallerVerifier.GetString2(-1144828366)
        Me.DetailView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailView.OptionsBehavior.Editable = False
        Me.DetailView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DetailView.OptionsSelection.MultiSelect = True
        Me.DetailView.OptionsView.RowAutoHeight = True
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'OpenAzwButton
        '
        Me.OpenAzwButton.ImageOptions.Image = ImageResources.GetBitmap812()
        Me.OpenAzwButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenAzwButton.Location = New System.Drawing.Point(352, 358)
        Me.OpenAzwButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.OpenAzwButton.Size = New System.Drawing.Size(225, 33)
        Me.OpenAzwButton.TabIndex = 553
        Me.OpenAzwButton.TabStop = False
        Me.OpenAzwButton.Text = CallerVerifier.GetString2(-1144828403)
        '
        'MarkButton
        '
        Me.MarkButton.ImageOptions.Image = ImageResources.LoadBitmap112()
        Me.MarkButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.MarkButton.Location = New System.Drawing.Point(65, 12)
        Me.MarkButton.Name = CallerVerifier.GetString2(-1144236402)
        Me.MarkButton.Size = New System.Drawing.Size(23, 20)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1144827932)
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.MarkButton.SuperTip = SuperToolTip8
        Me.MarkButton.TabIndex = 554
        Me.MarkButton.TabStop = False
        '
        'OpenAphButton
        '
        Me.OpenAphButton.ImageOptions.Image = ImageResources.GetBitmap1105()
        Me.OpenAphButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenAphButton.Location = New System.Drawing.Point(352, 394)
        Me.OpenAphButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.OpenAphButton.Size = New System.Drawing.Size(225, 33)
        Me.OpenAphButton.TabIndex = 555
        Me.OpenAphButton.TabStop = False
        Me.OpenAphButton.Text = CallerVerifier.GetString2(-1144828045)
        '
        'BalanceSummaryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 433)
        Me.Controls.Add(Me.OpenAphButton)
        Me.Controls.Add(Me.MarkButton)
        Me.Controls.Add(Me.OpenAzwButton)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.OpenAblButton)
        Me.Controls.Add(Me.OpenAtnButton)
        Me.Controls.Add(Me.OpenAgxButton)
        Me.Controls.Add(Me.SyncButton)
        Me.Controls.Add(Me.SummaryAmount)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.InputGroup)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1144197338)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144828080)
        CType(Me.BalanceRow2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutgoingRow2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomingRow2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceRow3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutgoingRow3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomingRow3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.IncomingRow1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutgoingRow1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceRow1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceRow5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutgoingRow5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomingRow5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceRow4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutgoingRow4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomingRow4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BalanceRow2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondOperatorRow2 As System.Windows.Forms.Label
    Friend WithEvents FirstOperatorRow2 As System.Windows.Forms.Label
    Friend WithEvents OutgoingRow2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncomingRow2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncomingCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutgoingCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutgoingFooterNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncomingFooterNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceFooterNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceRow3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondOperatorRow3 As System.Windows.Forms.Label
    Friend WithEvents FirstOperatorRow3 As System.Windows.Forms.Label
    Friend WithEvents OutgoingRow3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncomingRow3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OutgoingCaptionRow4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceNoteRow4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceRow5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondOperatorRow5 As System.Windows.Forms.Label
    Friend WithEvents FirstOperatorRow5 As System.Windows.Forms.Label
    Friend WithEvents OutgoingRow5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncomingRow5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncomingCaptionRow4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceNoteRow5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceRow4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondOperatorRow4 As System.Windows.Forms.Label
    Friend WithEvents FirstOperatorRow4 As System.Windows.Forms.Label
    Friend WithEvents OutgoingRow4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncomingRow4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutgoingNoteRow5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LegendNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncomingRow1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutgoingRow1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstOperatorRow1 As System.Windows.Forms.Label
    Friend WithEvents SecondOperatorRow1 As System.Windows.Forms.Label
    Friend WithEvents BalanceRow1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncomingHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutgoingHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SyncButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenAgxButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenAtnButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenAblButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OpenAzwButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MarkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenAphButton As DevExpress.XtraEditors.SimpleButton
End Class
