<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm2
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
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm2))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookUpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportTypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.OpenReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UseRowFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AllItemsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ParametersButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionCheckedBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ProductCheckedBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TertiaryFilterBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TertiaryFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryFilterBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondaryFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MainFilterBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MainFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ShowProgressCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ToleranceSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.CloneDataCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ReportTypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseRowFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllItemsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionCheckedBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductCheckedBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TertiaryFilterBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryFilterBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainFilterBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowProgressCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToleranceSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloneDataCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.LookUpLabel)
        Me.FilterGroup.Controls.Add(Me.ReportTypeLookup)
        Me.FilterGroup.Controls.Add(Me.OpenReportButton)
        Me.FilterGroup.Controls.Add(Me.UseRowFilterCheck)
        Me.FilterGroup.Controls.Add(Me.AllItemsCheck)
        Me.FilterGroup.Controls.Add(Me.ParametersButton)
        Me.FilterGroup.Controls.Add(Me.RegionCountLabel)
        Me.FilterGroup.Controls.Add(Me.ProductCountLabel)
        Me.FilterGroup.Controls.Add(Me.RegionCheckedBox)
        Me.FilterGroup.Controls.Add(Me.ProductCheckedBox)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Controls.Add(Me.StartDateEdit)
        Me.FilterGroup.Controls.Add(Me.EndDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 12)
        Me.FilterGroup.Name = "GroupControl1"
        Me.FilterGroup.Size = New System.Drawing.Size(455, 278)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Produktdaten"
        '
        'LookUpLabel
        '
        Me.LookUpLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookUpLabel.Location = New System.Drawing.Point(97, 91)
        Me.LookUpLabel.Name = "LabelControl25"
        Me.LookUpLabel.Size = New System.Drawing.Size(108, 13)
        Me.LookUpLabel.TabIndex = 590
        Me.LookUpLabel.Text = "Soll Magazin Fehler:"
        '
        'ReportTypeLookup
        '
        Me.ReportTypeLookup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportTypeLookup.Location = New System.Drawing.Point(97, 109)
        Me.ReportTypeLookup.Name = "lkeSollBestandFehlerMagazin"
        Me.ReportTypeLookup.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ReportTypeLookup.Properties.Appearance.Options.UseBackColor = True
        Me.ReportTypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ReportTypeLookup.Properties.NullText = String.Empty
        Me.ReportTypeLookup.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem2.Text = "Infotext"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.ReportTypeLookup.SuperTip = SuperToolTip1
        Me.ReportTypeLookup.TabIndex = 589
        '
        'OpenReportButton
        '
        Me.OpenReportButton.Location = New System.Drawing.Point(97, 63)
        Me.OpenReportButton.Name = "cmdCreateF112"
        Me.OpenReportButton.Size = New System.Drawing.Size(84, 22)
        Me.OpenReportButton.TabIndex = 103
        Me.OpenReportButton.Text = "auftragen"
        Me.OpenReportButton.Visible = False
        '
        'UseRowFilterCheck
        '
        Me.UseRowFilterCheck.EditValue = True
        Me.UseRowFilterCheck.Location = New System.Drawing.Point(262, 251)
        Me.UseRowFilterCheck.Name = "chkF112SollBestand"
        Me.UseRowFilterCheck.Properties.Caption = "F112 Soll bestand"
        Me.UseRowFilterCheck.Size = New System.Drawing.Size(139, 20)
        Me.UseRowFilterCheck.TabIndex = 102
        Me.UseRowFilterCheck.ToolTip = "Wenn Menge ""0"" dann Eintrag zum Fehlerprotokoll"
        '
        'AllItemsCheck
        '
        Me.AllItemsCheck.EditValue = True
        Me.AllItemsCheck.Location = New System.Drawing.Point(97, 251)
        Me.AllItemsCheck.Name = "chkF112Inventur"
        Me.AllItemsCheck.Properties.Caption = "F112 Inventur"
        Me.AllItemsCheck.Size = New System.Drawing.Size(129, 20)
        Me.AllItemsCheck.TabIndex = 101
        Me.AllItemsCheck.ToolTip = "Wenn Menge ""0"" dann Eintrag zur Inventur"
        '
        'ParametersButton
        '
        Me.ParametersButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ParametersButton.Location = New System.Drawing.Point(97, 135)
        Me.ParametersButton.Name = "SimpleButton1"
        Me.ParametersButton.Size = New System.Drawing.Size(302, 24)
        Me.ParametersButton.TabIndex = 99
        Me.ParametersButton.TabStop = False
        Me.ParametersButton.Text = "Output"
        Me.ParametersButton.ToolTip = "Report ausgeben"
        '
        'RegionCountLabel
        '
        Me.RegionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RegionCountLabel.Location = New System.Drawing.Point(97, 209)
        Me.RegionCountLabel.Name = "LabelControl24"
        Me.RegionCountLabel.Size = New System.Drawing.Size(119, 13)
        Me.RegionCountLabel.TabIndex = 98
        Me.RegionCountLabel.Text = "Artikel Fehler Magazin:"
        '
        'ProductCountLabel
        '
        Me.ProductCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductCountLabel.Location = New System.Drawing.Point(97, 165)
        Me.ProductCountLabel.Name = CallerVerifier.GetString2(-1144272432)
        Me.ProductCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.ProductCountLabel.TabIndex = 97
        Me.ProductCountLabel.Text = CallerVerifier.GetString2(-1144842721)
        '
        'RegionCheckedBox
        '
        Me.RegionCheckedBox.Location = New System.Drawing.Point(97, 225)
        Me.RegionCheckedBox.Name = "chkArtikelFehlerMagazin"
        Me.RegionCheckedBox.Properties.AllowMultiSelect = True
        Me.RegionCheckedBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RegionCheckedBox.Properties.DropDownRows = 9
        Me.RegionCheckedBox.Properties.SelectAllItemCaption = "Alle auswählen"
        Me.RegionCheckedBox.Size = New System.Drawing.Size(302, 20)
        Me.RegionCheckedBox.TabIndex = 96
        '
        'ProductCheckedBox
        '
        Me.ProductCheckedBox.Location = New System.Drawing.Point(97, 183)
        Me.ProductCheckedBox.Name = "chkArtikelFehlerSollArtikel"
        Me.ProductCheckedBox.Properties.AllowMultiSelect = True
        Me.ProductCheckedBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ProductCheckedBox.Properties.DropDownRows = 9
        Me.ProductCheckedBox.Properties.SelectAllItemCaption = "Alle auswählen"
        Me.ProductCheckedBox.Size = New System.Drawing.Size(302, 20)
        Me.ProductCheckedBox.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 35)
        Me.ResetButton.Name = "SimpleButton2"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "oeffnen"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 61)
        Me.StartDateLabel.Name = "lblBugFrom"
        Me.StartDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.StartDateLabel.TabIndex = 93
        Me.StartDateLabel.Text = "Bis:"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 35)
        Me.EndDateLabel.Name = "lblBugUntil"
        Me.EndDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.EndDateLabel.TabIndex = 90
        Me.EndDateLabel.Text = "Von:"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(314, 58)
        Me.StartDateEdit.Name = "txtFrom"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 92
        Me.StartDateEdit.TabStop = False
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 32)
        Me.EndDateEdit.Name = "txtUntil"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 91
        Me.EndDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(3, 421)
        Me.PreviewButton.Name = "SimpleButton3"
        Me.PreviewButton.Size = New System.Drawing.Size(110, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "create"
        '
        'GridButton
        '
        Me.GridButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.GridButton.Location = New System.Drawing.Point(3, 460)
        Me.GridButton.Name = "SimpleButton4"
        Me.GridButton.Size = New System.Drawing.Size(110, 31)
        Me.GridButton.TabIndex = 2
        Me.GridButton.Text = "cancel"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ThirdFilterCheck)
        Me.OptionsGroup.Controls.Add(Me.TertiaryFilterBox)
        Me.OptionsGroup.Controls.Add(Me.TertiaryFilterLabel)
        Me.OptionsGroup.Controls.Add(Me.SecondFilterCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondaryFilterBox)
        Me.OptionsGroup.Controls.Add(Me.SecondaryFilterLabel)
        Me.OptionsGroup.Controls.Add(Me.FirstFilterCheck)
        Me.OptionsGroup.Controls.Add(Me.MainFilterBox)
        Me.OptionsGroup.Controls.Add(Me.MainFilterLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 296)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(455, 119)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Filter"
        '
        'ThirdFilterCheck
        '
        Me.ThirdFilterCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdFilterCheck.Name = "chkRefQualifier"
        Me.ThirdFilterCheck.Properties.Caption = "Kundenspezifisch"
        Me.ThirdFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.ThirdFilterCheck.TabIndex = 108
        '
        'TertiaryFilterBox
        '
        Me.TertiaryFilterBox.Location = New System.Drawing.Point(97, 85)
        Me.TertiaryFilterBox.Name = "cmboRef"
        Me.TertiaryFilterBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.TertiaryFilterBox.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), "KRX.0", "KRX.10", "KRX.20", "KRX.30", "KRX.40", "WRR.0", "WRR.10", "WRR.20", "WRR.30"})
        Me.TertiaryFilterBox.Size = New System.Drawing.Size(233, 20)
        Me.TertiaryFilterBox.TabIndex = 106
        '
        'TertiaryFilterLabel
        '
        Me.TertiaryFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TertiaryFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.TertiaryFilterLabel.Name = "lblRef"
        Me.TertiaryFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.TertiaryFilterLabel.TabIndex = 107
        Me.TertiaryFilterLabel.Text = "Bereich:"
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFilterCheck.Name = "chkCreator"
        Me.SecondFilterCheck.Properties.Caption = "Kundenspezifisch"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondFilterCheck.TabIndex = 104
        '
        'SecondaryFilterBox
        '
        Me.SecondaryFilterBox.Location = New System.Drawing.Point(97, 59)
        Me.SecondaryFilterBox.Name = "chkOwner"
        Me.SecondaryFilterBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SecondaryFilterBox.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), "KRX.0", "KRX.10", "KRX.20", "KRX.30", "KRX.40", "WRR.0", "WRR.10", "WRR.20", "WRR.30"})
        Me.SecondaryFilterBox.Size = New System.Drawing.Size(233, 20)
        Me.SecondaryFilterBox.TabIndex = 100
        '
        'SecondaryFilterLabel
        '
        Me.SecondaryFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondaryFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondaryFilterLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.SecondaryFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondaryFilterLabel.TabIndex = 101
        Me.SecondaryFilterLabel.Text = CallerVerifier.GetString2(-1144793366)
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterCheck.Name = "cmboCreator"
        Me.FirstFilterCheck.Properties.Caption = "Kundenspezifisch"
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'MainFilterBox
        '
        Me.MainFilterBox.Location = New System.Drawing.Point(97, 33)
        Me.MainFilterBox.Name = "lblCreator"
        Me.MainFilterBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.MainFilterBox.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), "KRX.0", "KRX.10", "KRX.20", "KRX.30", "KRX.40", "WRR.0", "WRR.10", "WRR.20", "WRR.30"})
        Me.MainFilterBox.Size = New System.Drawing.Size(233, 20)
        Me.MainFilterBox.TabIndex = 95
        '
        'MainFilterLabel
        '
        Me.MainFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MainFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.MainFilterLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.MainFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.MainFilterLabel.TabIndex = 96
        Me.MainFilterLabel.Text = CallerVerifier.GetString2(-1144149340)
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.SearchLabel)
        Me.SearchGroup.Controls.Add(Me.SearchTextEdit)
        Me.SearchGroup.Controls.Add(Me.SearchButton)
        Me.SearchGroup.Location = New System.Drawing.Point(118, 422)
        Me.SearchGroup.Name = "GroupControl3"
        Me.SearchGroup.Size = New System.Drawing.Size(340, 70)
        Me.SearchGroup.TabIndex = 12
        Me.SearchGroup.Text = "Referenz"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "SimpleButton7"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Benutzer:"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.SearchTextEdit.Name = "cmboSolbetorUser"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(307, 44)
        Me.SearchButton.Name = "txtRef"
        Me.SearchButton.Size = New System.Drawing.Size(23, 19)
        Me.SearchButton.TabIndex = 268
        Me.SearchButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(3, 553)
        Me.ProgressGroup.Name = "GroupControl4"
        Me.ProgressGroup.Size = New System.Drawing.Size(456, 68)
        Me.ProgressGroup.TabIndex = 140
        Me.ProgressGroup.Text = "Wartungsmodus"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(444, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ShowProgressCheck
        '
        Me.ShowProgressCheck.EditValue = True
        Me.ShowProgressCheck.Location = New System.Drawing.Point(8, 498)
        Me.ShowProgressCheck.Name = "CheckEdit2"
        Me.ShowProgressCheck.Properties.Caption = "Fortschrittsanzeige"
        Me.ShowProgressCheck.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem3.Text = "Infotext"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.ShowProgressCheck.SuperTip = SuperToolTip2
        Me.ShowProgressCheck.TabIndex = 104
        '
        'ToleranceSpinEdit
        '
        Me.ToleranceSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ToleranceSpinEdit.Location = New System.Drawing.Point(398, 524)
        Me.ToleranceSpinEdit.Name = "SpinEdit1"
        Me.ToleranceSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToleranceSpinEdit.Properties.Mask.EditMask = "n0"
        Me.ToleranceSpinEdit.Size = New System.Drawing.Size(50, 20)
        ToolTipTitleItem1.Text = "Infotext"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Lagernummer = 0 => alle Loaktionen"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Beispiele:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1) ToDo => Lagername => Herr Mustermann (Lagerort 0ENA04; Lagernummer 16)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2)" & _
    " ToDo => Lagername => Nordwerk (Lagerort 0WRR04; Lagernummer 47)"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.ToleranceSpinEdit.SuperTip = SuperToolTip3
        Me.ToleranceSpinEdit.TabIndex = 292
        '
        'CloneDataCheck
        '
        Me.CloneDataCheck.Location = New System.Drawing.Point(8, 524)
        Me.CloneDataCheck.Name = "CheckEdit1"
        Me.CloneDataCheck.Properties.Caption = "Bis Lagernummer Buchen"
        Me.CloneDataCheck.Size = New System.Drawing.Size(370, 20)
        ToolTipTitleItem7.Text = "Infotext"
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.CloneDataCheck.SuperTip = SuperToolTip4
        Me.CloneDataCheck.TabIndex = 293
        '
        'DateRangeReportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 625)
        Me.Controls.Add(Me.CloneDataCheck)
        Me.Controls.Add(Me.ShowProgressCheck)
        Me.Controls.Add(Me.ToleranceSpinEdit)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.GridButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("acl.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ahj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Produktdaten"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ReportTypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseRowFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllItemsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionCheckedBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductCheckedBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TertiaryFilterBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryFilterBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainFilterBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowProgressCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToleranceSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloneDataCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryFilterBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondaryFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainFilterBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MainFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TertiaryFilterBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TertiaryFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RegionCheckedBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductCheckedBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RegionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ParametersButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllItemsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UseRowFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ShowProgressCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OpenReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToleranceSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CloneDataCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookUpLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportTypeLookup As DevExpress.XtraEditors.LookUpEdit
End Class
