<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class NumberingForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NumberingForm))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CounterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeEndLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RangeStartLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RangeStartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PeriodLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FieldEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SuffixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThresholdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThresholdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrefixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PadWidthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AutoNumberCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UpperCaseCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogPage = New DevExpress.XtraTab.XtraTabPage()
        Me.LogMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.SettingsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainPage.SuspendLayout()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.CounterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.RangeEndLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeStartLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThresholdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PadWidthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoNumberCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpperCaseCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogPage.SuspendLayout()
        CType(Me.LogMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPage
        '
        Me.MainPage.Controls.Add(Me.ActionGroup)
        Me.MainPage.Controls.Add(Me.StatusLabel)
        Me.MainPage.Controls.Add(Me.CounterEdit)
        Me.MainPage.Controls.Add(Me.ErrorLabel)
        Me.MainPage.Controls.Add(Me.ProgressBar)
        Me.MainPage.Controls.Add(Me.InputGroup)
        Me.MainPage.Name = CallerVerifier.GetString2(-1143172386)
        Me.MainPage.Size = New System.Drawing.Size(524, 377)
        Me.MainPage.Text = CallerVerifier.GetString2(-1144204401)
        '
        'ActionGroup
        '
        Me.ActionGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionGroup.Controls.Add(Me.ReportButton)
        Me.ActionGroup.Controls.Add(Me.ListButton)
        Me.ActionGroup.Controls.Add(Me.PreviewButton)
        Me.ActionGroup.Location = New System.Drawing.Point(3, 254)
        Me.ActionGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.ActionGroup.Size = New System.Drawing.Size(514, 63)
        Me.ActionGroup.TabIndex = 521
        Me.ActionGroup.Text = CallerVerifier.GetString2(-1143172445)
        '
        'ReportButton
        '
        Me.ReportButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ReportButton.Appearance.Options.UseForeColor = True
        Me.ReportButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ReportButton.Location = New System.Drawing.Point(296, 24)
        Me.ReportButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.ReportButton.Size = New System.Drawing.Size(116, 31)
        Me.ReportButton.TabIndex = 587
        Me.ReportButton.Text = CallerVerifier.GetString2(-1143172507)
        '
        'ListButton
        '
        Me.ListButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ListButton.Appearance.Options.UseForeColor = True
        Me.ListButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ListButton.Location = New System.Drawing.Point(148, 24)
        Me.ListButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ListButton.Size = New System.Drawing.Size(142, 31)
        Me.ListButton.TabIndex = 586
        Me.ListButton.Text = CallerVerifier.GetString2(-1143172538)
        '
        'PreviewButton
        '
        Me.PreviewButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PreviewButton.Appearance.Options.UseForeColor = True
        Me.PreviewButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.PreviewButton.Location = New System.Drawing.Point(8, 24)
        Me.PreviewButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.PreviewButton.Size = New System.Drawing.Size(134, 31)
        Me.PreviewButton.TabIndex = 585
        Me.PreviewButton.Text = CallerVerifier.GetString2(-1143172478)
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusLabel.Appearance.Options.UseFont = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(3, 326)
        Me.StatusLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.StatusLabel.Size = New System.Drawing.Size(92, 13)
        Me.StatusLabel.TabIndex = 520
        Me.StatusLabel.Text = CallerVerifier.GetString2(-1143121836)
        '
        'CounterEdit
        '
        Me.CounterEdit.Location = New System.Drawing.Point(124, 323)
        Me.CounterEdit.Name = CallerVerifier.GetString2(-1144124964)
        Me.CounterEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CounterEdit.Size = New System.Drawing.Size(72, 20)
        Me.CounterEdit.TabIndex = 519
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Appearance.Options.UseForeColor = True
        Me.ErrorLabel.Location = New System.Drawing.Point(3, 330)
        Me.ErrorLabel.Name = CallerVerifier.GetString2(-1144152354)
        Me.ErrorLabel.Size = New System.Drawing.Size(0, 13)
        Me.ErrorLabel.TabIndex = 518
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 349)
        Me.ProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(514, 25)
        Me.ProgressBar.TabIndex = 517
        '
        'InputGroup
        '
        Me.InputGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputGroup.Controls.Add(Me.SettingsButton)
        Me.InputGroup.Controls.Add(Me.HelpButton)
        Me.InputGroup.Controls.Add(Me.FormatLabel)
        Me.InputGroup.Controls.Add(Me.RangeEndLookUp)
        Me.InputGroup.Controls.Add(Me.RangeStartLookUp)
        Me.InputGroup.Controls.Add(Me.RangeStartLabel)
        Me.InputGroup.Controls.Add(Me.PeriodLookUp)
        Me.InputGroup.Controls.Add(Me.PeriodLabel)
        Me.InputGroup.Controls.Add(Me.FieldLabel)
        Me.InputGroup.Controls.Add(Me.FieldEdit)
        Me.InputGroup.Controls.Add(Me.SuffixLabel)
        Me.InputGroup.Controls.Add(Me.CodeEdit)
        Me.InputGroup.Controls.Add(Me.TypeLookUp)
        Me.InputGroup.Controls.Add(Me.TypeLabel)
        Me.InputGroup.Controls.Add(Me.ThresholdLabel)
        Me.InputGroup.Controls.Add(Me.ThresholdEdit)
        Me.InputGroup.Controls.Add(Me.NumberLabel)
        Me.InputGroup.Controls.Add(Me.PrefixLabel)
        Me.InputGroup.Controls.Add(Me.PadWidthEdit)
        Me.InputGroup.Controls.Add(Me.AutoNumberCheck)
        Me.InputGroup.Controls.Add(Me.UpperCaseCheck)
        Me.InputGroup.Controls.Add(Me.DateEdit)
        Me.InputGroup.Controls.Add(Me.DateLabel)
        Me.InputGroup.Controls.Add(Me.SourceLookUp)
        Me.InputGroup.Controls.Add(Me.SourceLabel)
        Me.InputGroup.Controls.Add(Me.CategoryLookUp)
        Me.InputGroup.Controls.Add(Me.CategoryLabel)
        Me.InputGroup.Controls.Add(Me.RunButton)
        Me.InputGroup.Location = New System.Drawing.Point(3, 3)
        Me.InputGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.InputGroup.Size = New System.Drawing.Size(514, 245)
        Me.InputGroup.TabIndex = 68
        Me.InputGroup.Text = CallerVerifier.GetString2(-1143121917)
        '
        'HelpButton
        '
        Me.HelpButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.HelpButton.Appearance.Options.UseForeColor = True
        Me.HelpButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.HelpButton.Location = New System.Drawing.Point(264, 209)
        Me.HelpButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.HelpButton.Size = New System.Drawing.Size(134, 31)
        Me.HelpButton.TabIndex = 586
        Me.HelpButton.Text = CallerVerifier.GetString2(-1143172478)
        '
        'FormatLabel
        '
        Me.FormatLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FormatLabel.Appearance.Options.UseFont = True
        Me.FormatLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FormatLabel.Location = New System.Drawing.Point(315, 182)
        Me.FormatLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.FormatLabel.Size = New System.Drawing.Size(75, 13)
        Me.FormatLabel.TabIndex = 536
        Me.FormatLabel.Text = CallerVerifier.GetString2(-1142982402)
        '
        'RangeEndLookUp
        '
        Me.RangeEndLookUp.Location = New System.Drawing.Point(399, 179)
        Me.RangeEndLookUp.Name = CallerVerifier.GetString2(-1144909681)
        Me.RangeEndLookUp.Properties.BestFitRowCount = 100
        Me.RangeEndLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RangeEndLookUp.Properties.DropDownRows = 14
        Me.RangeEndLookUp.Properties.NullText = String.Empty
        Me.RangeEndLookUp.Properties.ValidateOnEnterKey = True
        Me.RangeEndLookUp.Size = New System.Drawing.Size(98, 20)
        Me.RangeEndLookUp.TabIndex = 535
        '
        'RangeStartLookUp
        '
        Me.RangeStartLookUp.Location = New System.Drawing.Point(121, 179)
        Me.RangeStartLookUp.Name = CallerVerifier.GetString2(-1144390300)
        Me.RangeStartLookUp.Properties.BestFitRowCount = 100
        Me.RangeStartLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RangeStartLookUp.Properties.DropDownRows = 14
        Me.RangeStartLookUp.Properties.NullText = String.Empty
        Me.RangeStartLookUp.Properties.ValidateOnEnterKey = True
        Me.RangeStartLookUp.Size = New System.Drawing.Size(122, 20)
        Me.RangeStartLookUp.TabIndex = 534
        '
        'RangeStartLabel
        '
        Me.RangeStartLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RangeStartLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RangeStartLabel.Appearance.Options.UseFont = True
        Me.RangeStartLabel.Appearance.Options.UseForeColor = True
        Me.RangeStartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RangeStartLabel.Location = New System.Drawing.Point(13, 182)
        Me.RangeStartLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.RangeStartLabel.Size = New System.Drawing.Size(45, 13)
        Me.RangeStartLabel.TabIndex = 533
        Me.RangeStartLabel.Text = CallerVerifier.GetString2(-1144907117)
        '
        'PeriodLookUp
        '
        Me.PeriodLookUp.Location = New System.Drawing.Point(121, 153)
        Me.PeriodLookUp.Name = CallerVerifier.GetString2(-1144390225)
        Me.PeriodLookUp.Properties.BestFitRowCount = 100
        Me.PeriodLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PeriodLookUp.Properties.DropDownRows = 14
        Me.PeriodLookUp.Properties.NullText = String.Empty
        Me.PeriodLookUp.Properties.ValidateOnEnterKey = True
        Me.PeriodLookUp.Size = New System.Drawing.Size(122, 20)
        Me.PeriodLookUp.TabIndex = 532
        '
        'PeriodLabel
        '
        Me.PeriodLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.PeriodLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PeriodLabel.Appearance.Options.UseFont = True
        Me.PeriodLabel.Appearance.Options.UseForeColor = True
        Me.PeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PeriodLabel.Location = New System.Drawing.Point(13, 156)
        Me.PeriodLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.PeriodLabel.Size = New System.Drawing.Size(30, 13)
        Me.PeriodLabel.TabIndex = 531
        Me.PeriodLabel.Text = CallerVerifier.GetString2(-1144258376)
        '
        'FieldLabel
        '
        Me.FieldLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FieldLabel.Appearance.Options.UseFont = True
        Me.FieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FieldLabel.Location = New System.Drawing.Point(315, 156)
        Me.FieldLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.FieldLabel.Size = New System.Drawing.Size(78, 13)
        Me.FieldLabel.TabIndex = 530
        Me.FieldLabel.Text = CallerVerifier.GetString2(-1142982770)
        '
        'FieldEdit
        '
        Me.FieldEdit.Location = New System.Drawing.Point(399, 153)
        Me.FieldEdit.Name = CallerVerifier.GetString2(-1144904570)
        Me.FieldEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldEdit.Size = New System.Drawing.Size(98, 20)
        Me.FieldEdit.TabIndex = 529
        '
        'SuffixLabel
        '
        Me.SuffixLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SuffixLabel.Appearance.Options.UseFont = True
        Me.SuffixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SuffixLabel.Location = New System.Drawing.Point(358, 130)
        Me.SuffixLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.SuffixLabel.Size = New System.Drawing.Size(35, 13)
        Me.SuffixLabel.TabIndex = 525
        Me.SuffixLabel.Text = CallerVerifier.GetString2(-1143171359)
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(399, 127)
        Me.CodeEdit.Name = CallerVerifier.GetString2(-1144105847)
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.Mask.SaveLiteral = False
        Me.CodeEdit.Properties.Mask.ShowPlaceHolders = False
        Me.CodeEdit.Properties.MaxLength = 12
        Me.CodeEdit.Size = New System.Drawing.Size(98, 20)
        Me.CodeEdit.TabIndex = 526
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(121, 127)
        Me.TypeLookUp.Name = CallerVerifier.GetString2(-1144339634)
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.DropDownRows = 14
        Me.TypeLookUp.Properties.NullText = String.Empty
        Me.TypeLookUp.Size = New System.Drawing.Size(220, 20)
        Me.TypeLookUp.TabIndex = 524
        '
        'TypeLabel
        '
        Me.TypeLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TypeLabel.Appearance.Options.UseFont = True
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TypeLabel.Location = New System.Drawing.Point(13, 130)
        Me.TypeLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.TypeLabel.Size = New System.Drawing.Size(29, 13)
        Me.TypeLabel.TabIndex = 523
        Me.TypeLabel.Text = CallerVerifier.GetString2(-1144328330)
        '
        'ThresholdLabel
        '
        Me.ThresholdLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThresholdLabel.Appearance.Options.UseFont = True
        Me.ThresholdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThresholdLabel.Location = New System.Drawing.Point(325, 29)
        Me.ThresholdLabel.Name = CallerVerifier.GetString2(-1143171340)
        Me.ThresholdLabel.Size = New System.Drawing.Size(94, 13)
        Me.ThresholdLabel.TabIndex = 522
        Me.ThresholdLabel.Text = CallerVerifier.GetString2(-1143171362)
        '
        'ThresholdEdit
        '
        Me.ThresholdEdit.Location = New System.Drawing.Point(425, 26)
        Me.ThresholdEdit.Name = CallerVerifier.GetString2(-1143171445)
        Me.ThresholdEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThresholdEdit.Size = New System.Drawing.Size(72, 20)
        Me.ThresholdEdit.TabIndex = 521
        '
        'NumberLabel
        '
        Me.NumberLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.NumberLabel.Appearance.Options.UseFont = True
        Me.NumberLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NumberLabel.Location = New System.Drawing.Point(13, 27)
        Me.NumberLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.NumberLabel.Size = New System.Drawing.Size(47, 13)
        Me.NumberLabel.TabIndex = 303
        Me.NumberLabel.Text = CallerVerifier.GetString2(-1144246835)
        '
        'PrefixLabel
        '
        Me.PrefixLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrefixLabel.Appearance.Options.UseFont = True
        Me.PrefixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PrefixLabel.Location = New System.Drawing.Point(283, 27)
        Me.PrefixLabel.Name = CallerVerifier.GetString2(-1144232071)
        Me.PrefixLabel.Size = New System.Drawing.Size(30, 13)
        Me.PrefixLabel.TabIndex = 302
        Me.PrefixLabel.Text = CallerVerifier.GetString2(-1143171430)
        '
        'PadWidthEdit
        '
        Me.PadWidthEdit.EditValue = CallerVerifier.GetString2(-1144110061)
        Me.PadWidthEdit.Location = New System.Drawing.Point(249, 24)
        Me.PadWidthEdit.Name = CallerVerifier.GetString2(-1143171479)
        Me.PadWidthEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PadWidthEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PadWidthEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PadWidthEdit.Properties.Appearance.Options.UseFont = True
        Me.PadWidthEdit.Properties.Appearance.Options.UseForeColor = True
        Me.PadWidthEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PadWidthEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PadWidthEdit.Size = New System.Drawing.Size(28, 22)
        Me.PadWidthEdit.TabIndex = 301
        '
        'AutoNumberCheck
        '
        Me.AutoNumberCheck.EditValue = True
        Me.AutoNumberCheck.Location = New System.Drawing.Point(119, 24)
        Me.AutoNumberCheck.Name = CallerVerifier.GetString2(-1143171483)
        Me.AutoNumberCheck.Properties.Caption = CallerVerifier.GetString2(-1144901883)
        Me.AutoNumberCheck.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AutoNumberCheck.SuperTip = SuperToolTip1
        Me.AutoNumberCheck.TabIndex = 300
        '
        'UpperCaseCheck
        '
        Me.UpperCaseCheck.EditValue = True
        Me.UpperCaseCheck.Location = New System.Drawing.Point(262, 102)
        Me.UpperCaseCheck.Name = CallerVerifier.GetString2(-1143171520)
        Me.UpperCaseCheck.Properties.Caption = CallerVerifier.GetString2(-1143171500)
        Me.UpperCaseCheck.Size = New System.Drawing.Size(79, 20)
        Me.UpperCaseCheck.TabIndex = 277
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.Location = New System.Drawing.Point(121, 49)
        Me.DateEdit.Name = CallerVerifier.GetString2(-1144232891)
        Me.DateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit.Properties.ShowWeekNumbers = True
        Me.DateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit.TabIndex = 275
        Me.DateEdit.TabStop = False
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DateLabel.Location = New System.Drawing.Point(13, 52)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.DateLabel.Size = New System.Drawing.Size(101, 13)
        Me.DateLabel.TabIndex = 276
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144232910)
        '
        'SourceLookUp
        '
        Me.SourceLookUp.Location = New System.Drawing.Point(121, 101)
        Me.SourceLookUp.Name = CallerVerifier.GetString2(-1144293758)
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.NullText = String.Empty
        Me.SourceLookUp.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1142981755)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SourceLookUp.SuperTip = SuperToolTip2
        Me.SourceLookUp.TabIndex = 26
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SourceLabel.Appearance.Options.UseFont = True
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SourceLabel.Location = New System.Drawing.Point(13, 104)
        Me.SourceLabel.Name = CallerVerifier.GetString2(-1144238095)
        Me.SourceLabel.Size = New System.Drawing.Size(88, 13)
        Me.SourceLabel.TabIndex = 25
        Me.SourceLabel.Text = CallerVerifier.GetString2(-1144909747)
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(121, 75)
        Me.CategoryLookUp.Name = CallerVerifier.GetString2(-1144339952)
        Me.CategoryLookUp.Properties.BestFitRowCount = 100
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 14
        Me.CategoryLookUp.Properties.NullText = String.Empty
        Me.CategoryLookUp.Properties.ValidateOnEnterKey = True
        Me.CategoryLookUp.Size = New System.Drawing.Size(220, 20)
        Me.CategoryLookUp.TabIndex = 24
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.CategoryLabel.Appearance.Options.UseFont = True
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CategoryLabel.Location = New System.Drawing.Point(13, 78)
        Me.CategoryLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.CategoryLabel.Size = New System.Drawing.Size(61, 13)
        Me.CategoryLabel.TabIndex = 23
        Me.CategoryLabel.Text = CallerVerifier.GetString2(-1144118279)
        '
        'RunButton
        '
        Me.RunButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RunButton.Appearance.Options.UseFont = True
        Me.RunButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.RunButton.Location = New System.Drawing.Point(119, 207)
        Me.RunButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.RunButton.Size = New System.Drawing.Size(124, 33)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143121412)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RunButton.SuperTip = SuperToolTip3
        Me.RunButton.TabIndex = 1
        Me.RunButton.Text = CallerVerifier.GetString2(-1144465910)
        '
        'LogPage
        '
        Me.LogPage.Controls.Add(Me.LogMemo)
        Me.LogPage.Name = CallerVerifier.GetString2(-1143201535)
        Me.LogPage.PageVisible = False
        Me.LogPage.Size = New System.Drawing.Size(524, 377)
        Me.LogPage.Text = CallerVerifier.GetString2(-1143121577)
        '
        'LogMemo
        '
        Me.LogMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogMemo.Location = New System.Drawing.Point(0, 0)
        Me.LogMemo.Name = CallerVerifier.GetString2(-1143180090)
        Me.LogMemo.Properties.ReadOnly = True
        Me.LogMemo.Size = New System.Drawing.Size(524, 377)
        Me.LogMemo.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.TabControl.SelectedTabPage = Me.MainPage
        Me.TabControl.Size = New System.Drawing.Size(526, 402)
        Me.TabControl.TabIndex = 64
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainPage, Me.LogPage})
        '
        'SettingsButton
        '
        Me.SettingsButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SettingsButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SettingsButton.Location = New System.Drawing.Point(13, 201)
        Me.SettingsButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.SettingsButton.Size = New System.Drawing.Size(25, 20)
        Me.SettingsButton.TabIndex = 588
        Me.SettingsButton.TabStop = False
        Me.SettingsButton.Text = CallerVerifier.GetString2(-1144061177)
        Me.SettingsButton.ToolTip = CallerVerifier.GetString2(-1143121646)
        '
        'NumberingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 402)
        Me.Controls.Add(Me.TabControl)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143121243)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143121682)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143121303)
        Me.MainPage.ResumeLayout(False)
        Me.MainPage.PerformLayout()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        CType(Me.CounterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.RangeEndLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeStartLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThresholdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PadWidthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoNumberCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpperCaseCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogPage.ResumeLayout(False)
        CType(Me.LogMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LogPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LogMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UpperCaseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrefixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PadWidthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AutoNumberCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CounterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThresholdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThresholdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SuffixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FieldEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RangeEndLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RangeStartLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RangeStartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormatLabel As DevExpress.XtraEditors.LabelControl
    Friend Shadows WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SettingsButton As DevExpress.XtraEditors.SimpleButton
End Class
