<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportParametersForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'Form var Windows Form Designer tomonidan talab qilinadi
    Private components As System.ComponentModel.IContainer

    'Form formani vaqtinchalik xotiradan tozalaydi.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer uchun zarur bo'lgan
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm8))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SyncDatesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartHeaderLabel = New System.Windows.Forms.Label()
        Me.StartLabelLower = New System.Windows.Forms.Label()
        Me.StartLabelUpper = New System.Windows.Forms.Label()
        Me.StartDateLower = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateUpper = New DevExpress.XtraEditors.DateEdit()
        Me.EndHeaderLabel = New System.Windows.Forms.Label()
        Me.SystemFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndLabelLower = New System.Windows.Forms.Label()
        Me.EndLabelUpper = New System.Windows.Forms.Label()
        Me.EndDateLower = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateUpper = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EndCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FormatCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TypeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathText = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathLookup = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SyncDatesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateLower.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateLower.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateUpper.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateUpper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateLower.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateLower.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateUpper.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateUpper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.EndCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.PathText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.HintLabel)
        Me.FilterGroup.Controls.Add(Me.PathLookup)
        Me.FilterGroup.Controls.Add(Me.SyncDatesCheck)
        Me.FilterGroup.Controls.Add(Me.StartHeaderLabel)
        Me.FilterGroup.Controls.Add(Me.StartLabelLower)
        Me.FilterGroup.Controls.Add(Me.StartLabelUpper)
        Me.FilterGroup.Controls.Add(Me.StartDateLower)
        Me.FilterGroup.Controls.Add(Me.StartDateUpper)
        Me.FilterGroup.Controls.Add(Me.EndHeaderLabel)
        Me.FilterGroup.Controls.Add(Me.SystemFilterButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.EndLabelLower)
        Me.FilterGroup.Controls.Add(Me.EndLabelUpper)
        Me.FilterGroup.Controls.Add(Me.EndDateLower)
        Me.FilterGroup.Controls.Add(Me.EndDateUpper)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 175)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Birinchi muddat"
        '
        'SyncDatesCheck
        '
        Me.SyncDatesCheck.EditValue = True
        Me.SyncDatesCheck.Location = New System.Drawing.Point(235, 41)
        Me.SyncDatesCheck.Name = "SyncDatesCheck"
        Me.SyncDatesCheck.Properties.Caption = "qo'shish"
        Me.SyncDatesCheck.Size = New System.Drawing.Size(75, 20)
        ToolTipTitleItem2.Text = "Eslatma"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SyncDatesCheck.SuperTip = SuperToolTip2
        Me.SyncDatesCheck.TabIndex = 271
        '
        'StartHeaderLabel
        '
        Me.StartHeaderLabel.AutoSize = True
        Me.StartHeaderLabel.Location = New System.Drawing.Point(95, 24)
        Me.StartHeaderLabel.Name = "StartHeaderLabel"
        Me.StartHeaderLabel.Size = New System.Drawing.Size(118, 13)
        Me.StartHeaderLabel.TabIndex = 111
        Me.StartHeaderLabel.Text = "To'lovning kechikishi"
        '
        'StartLabelLower
        '
        Me.StartLabelLower.AutoSize = True
        Me.StartLabelLower.Location = New System.Drawing.Point(95, 69)
        Me.StartLabelLower.Name = "StartLabelLower"
        Me.StartLabelLower.Size = New System.Drawing.Size(28, 13)
        Me.StartLabelLower.TabIndex = 110
        Me.StartLabelLower.Text = "gacha"
        '
        'StartLabelUpper
        '
        Me.StartLabelUpper.AutoSize = True
        Me.StartLabelUpper.Location = New System.Drawing.Point(95, 43)
        Me.StartLabelUpper.Name = "StartLabelUpper"
        Me.StartLabelUpper.Size = New System.Drawing.Size(26, 13)
        Me.StartLabelUpper.TabIndex = 107
        Me.StartLabelUpper.Text = "dan"
        '
        'StartDateLower
        '
        Me.StartDateLower.EditValue = Nothing
        Me.StartDateLower.Location = New System.Drawing.Point(127, 66)
        Me.StartDateLower.Name = "StartDateLower"
        Me.StartDateLower.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateLower.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateLower.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateLower.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateLower.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateLower.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateLower.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateLower.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.StartDateLower.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateLower.Properties.ShowWeekNumbers = True
        Me.StartDateLower.Size = New System.Drawing.Size(85, 20)
        Me.StartDateLower.TabIndex = 109
        Me.StartDateLower.TabStop = False
        '
        'StartDateUpper
        '
        Me.StartDateUpper.EditValue = Nothing
        Me.StartDateUpper.Location = New System.Drawing.Point(127, 40)
        Me.StartDateUpper.Name = "StartDateUpper"
        Me.StartDateUpper.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateUpper.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateUpper.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateUpper.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateUpper.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateUpper.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateUpper.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateUpper.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.StartDateUpper.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateUpper.Properties.ShowWeekNumbers = True
        Me.StartDateUpper.Size = New System.Drawing.Size(85, 20)
        Me.StartDateUpper.TabIndex = 108
        Me.StartDateUpper.TabStop = False
        '
        'EndHeaderLabel
        '
        Me.EndHeaderLabel.AutoSize = True
        Me.EndHeaderLabel.Location = New System.Drawing.Point(333, 24)
        Me.EndHeaderLabel.Name = "EndHeaderLabel"
        Me.EndHeaderLabel.Size = New System.Drawing.Size(93, 13)
        Me.EndHeaderLabel.TabIndex = 106
        Me.EndHeaderLabel.Text = "To'lovning sanasi"
        '
        'SystemFilterButton
        '
        Me.SystemFilterButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SystemFilterButton.Location = New System.Drawing.Point(127, 141)
        Me.SystemFilterButton.Name = "SystemFilterButton"
        Me.SystemFilterButton.Size = New System.Drawing.Size(272, 27)
        Me.SystemFilterButton.TabIndex = 95
        Me.SystemFilterButton.TabStop = False
        Me.SystemFilterButton.Text = "Tizim filtridan qo'llash"
        Me.SystemFilterButton.ToolTip = "Oldini tiklash"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(5, 24)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Filtr"
        '
        'EndLabelLower
        '
        Me.EndLabelLower.AutoSize = True
        Me.EndLabelLower.Location = New System.Drawing.Point(309, 69)
        Me.EndLabelLower.Name = "EndLabelLower"
        Me.EndLabelLower.Size = New System.Drawing.Size(28, 13)
        Me.EndLabelLower.TabIndex = 93
        Me.EndLabelLower.Text = "gacha"
        '
        'EndLabelUpper
        '
        Me.EndLabelUpper.AutoSize = True
        Me.EndLabelUpper.Location = New System.Drawing.Point(309, 43)
        Me.EndLabelUpper.Name = "EndLabelUpper"
        Me.EndLabelUpper.Size = New System.Drawing.Size(26, 13)
        Me.EndLabelUpper.TabIndex = 90
        Me.EndLabelUpper.Text = "dan"
        '
        'EndDateLower
        '
        Me.EndDateLower.EditValue = Nothing
        Me.EndDateLower.Location = New System.Drawing.Point(341, 66)
        Me.EndDateLower.Name = "EndDateLower"
        Me.EndDateLower.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateLower.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateLower.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateLower.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateLower.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateLower.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateLower.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateLower.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.EndDateLower.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateLower.Properties.ShowWeekNumbers = True
        Me.EndDateLower.Size = New System.Drawing.Size(85, 20)
        Me.EndDateLower.TabIndex = 92
        Me.EndDateLower.TabStop = False
        '
        'EndDateUpper
        '
        Me.EndDateUpper.EditValue = Nothing
        Me.EndDateUpper.Location = New System.Drawing.Point(341, 40)
        Me.EndDateUpper.Name = "EndDateUpper"
        Me.EndDateUpper.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateUpper.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateUpper.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateUpper.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateUpper.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateUpper.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateUpper.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateUpper.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.EndDateUpper.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateUpper.Properties.ShowWeekNumbers = True
        Me.EndDateUpper.Size = New System.Drawing.Size(85, 20)
        Me.EndDateUpper.TabIndex = 91
        Me.EndDateUpper.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 304)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Qo'shimcha"
        '
        'OpenViewerButton
        '
        Me.OpenViewerButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.OpenViewerButton.Location = New System.Drawing.Point(12, 343)
        Me.OpenViewerButton.Name = "OpenViewerButton"
        Me.OpenViewerButton.Size = New System.Drawing.Size(101, 31)
        Me.OpenViewerButton.TabIndex = 2
        Me.OpenViewerButton.Text = "Excel yuklash"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.EndCheck)
        Me.OptionsGroup.Controls.Add(Me.FormatCombo)
        Me.OptionsGroup.Controls.Add(Me.FormatLabel)
        Me.OptionsGroup.Controls.Add(Me.StartCheck)
        Me.OptionsGroup.Controls.Add(Me.TypeCombo)
        Me.OptionsGroup.Controls.Add(Me.TypeLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 193)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 95)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Kategoyr bo'yicha filtr"
        '
        'EndCheck
        '
        Me.EndCheck.Location = New System.Drawing.Point(339, 61)
        Me.EndCheck.Name = "EndCheck"
        Me.EndCheck.Properties.Caption = "Optsiya"
        Me.EndCheck.Size = New System.Drawing.Size(77, 20)
        Me.EndCheck.TabIndex = 104
        '
        'FormatCombo
        '
        Me.FormatCombo.Location = New System.Drawing.Point(97, 59)
        Me.FormatCombo.Name = "FormatCombo"
        Me.FormatCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FormatCombo.Properties.Items.AddRange(New Object() {"Bo'lmasin", "Bo'lsin"})
        Me.FormatCombo.Size = New System.Drawing.Size(233, 20)
        Me.FormatCombo.TabIndex = 100
        '
        'FormatLabel
        '
        Me.FormatLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FormatLabel.Location = New System.Drawing.Point(13, 62)
        Me.FormatLabel.Name = "FormatLabel"
        Me.FormatLabel.Size = New System.Drawing.Size(54, 13)
        Me.FormatLabel.TabIndex = 101
        Me.FormatLabel.Text = "Qo'shimcha optsiya"
        '
        'StartCheck
        '
        Me.StartCheck.Location = New System.Drawing.Point(339, 34)
        Me.StartCheck.Name = "StartCheck"
        Me.StartCheck.Properties.Caption = "Optsiya"
        Me.StartCheck.Size = New System.Drawing.Size(77, 20)
        Me.StartCheck.TabIndex = 99
        '
        'TypeCombo
        '
        Me.TypeCombo.Location = New System.Drawing.Point(97, 33)
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeCombo.Properties.Items.AddRange(New Object() {"Bo'lmasin", "Bo'lsin"})
        Me.TypeCombo.Size = New System.Drawing.Size(233, 20)
        Me.TypeCombo.TabIndex = 95
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TypeLabel.Location = New System.Drawing.Point(13, 36)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(54, 13)
        Me.TypeLabel.TabIndex = 96
        Me.TypeLabel.Text = "Kategoriya"
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.ActionLabel)
        Me.ActionGroup.Controls.Add(Me.PathText)
        Me.ActionGroup.Controls.Add(Me.BrowseButton)
        Me.ActionGroup.Location = New System.Drawing.Point(119, 304)
        Me.ActionGroup.Name = "ActionGroup"
        Me.ActionGroup.Size = New System.Drawing.Size(340, 70)
        Me.ActionGroup.TabIndex = 12
        Me.ActionGroup.Text = "Foydalanuvchi raxbari filtri"
        '
        'ActionLabel
        '
        Me.ActionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ActionLabel.Location = New System.Drawing.Point(15, 25)
        Me.ActionLabel.Name = "ActionLabel"
        Me.ActionLabel.Size = New System.Drawing.Size(124, 13)
        Me.ActionLabel.TabIndex = 269
        Me.ActionLabel.Text = "Xodim ish joyi sartlari"
        '
        'PathText
        '
        Me.PathText.Location = New System.Drawing.Point(15, 44)
        Me.PathText.Name = "PathText"
        Me.PathText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathText.Size = New System.Drawing.Size(292, 20)
        Me.PathText.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = " ..."
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(127, 97)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(108, 13)
        Me.HintLabel.TabIndex = 592
        Me.HintLabel.Text = "Kategoya xatarligi"
        '
        'PathLookup
        '
        Me.PathLookup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathLookup.Location = New System.Drawing.Point(127, 115)
        Me.PathLookup.Name = "PathLookup"
        Me.PathLookup.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PathLookup.Properties.Appearance.Options.UseBackColor = True
        Me.PathLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PathLookup.Properties.NullText = String.Empty
        Me.PathLookup.Size = New System.Drawing.Size(272, 20)
        ToolTipTitleItem3.Text = "Eslatma"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.PathLookup.SuperTip = SuperToolTip3
        Me.PathLookup.TabIndex = 591
        '
        'ReportParametersForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 384)
        Me.Controls.Add(Me.ActionGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.OpenViewerButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("wp.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParametersForm8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ish prosessi"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SyncDatesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateLower.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateLower.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateUpper.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateUpper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateLower.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateLower.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateUpper.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateUpper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.EndCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        Me.ActionGroup.PerformLayout()
        CType(Me.PathText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EndCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FormatCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FormatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TypeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndLabelLower As System.Windows.Forms.Label
    Friend WithEvents EndLabelUpper As System.Windows.Forms.Label
    Friend WithEvents EndDateLower As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateUpper As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SystemFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents StartHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents StartLabelLower As System.Windows.Forms.Label
    Friend WithEvents StartLabelUpper As System.Windows.Forms.Label
    Friend WithEvents StartDateLower As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateUpper As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SyncDatesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathLookup As DevExpress.XtraEditors.LookUpEdit
End Class
