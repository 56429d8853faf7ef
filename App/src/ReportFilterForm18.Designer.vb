<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportFilterForm18
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm18))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RequestGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectionCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.HideZeroCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.PageSelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.DateTo = New DevExpress.XtraEditors.DateEdit()
        Me.DateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.FirstOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstPeriodCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdPeriodCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdPeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondPeriodCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondPeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GenerateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.AbsoluteValueCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.RequestGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RequestGroup.SuspendLayout()
        CType(Me.SelectionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HideZeroCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstPeriodCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdPeriodCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondPeriodCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FolderGroup.SuspendLayout()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AbsoluteValueCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RequestGroup
        '
        Me.RequestGroup.Controls.Add(Me.AbsoluteValueCheck)
        Me.RequestGroup.Controls.Add(Me.SelectionLabel)
        Me.RequestGroup.Controls.Add(Me.SelectionCombo)
        Me.RequestGroup.Controls.Add(Me.HideZeroCheck)
        Me.RequestGroup.Controls.Add(Me.DetailCheck)
        Me.RequestGroup.Controls.Add(Me.TitleLabel)
        Me.RequestGroup.Controls.Add(Me.PageSelectButton)
        Me.RequestGroup.Controls.Add(Me.ResetButton)
        Me.RequestGroup.Controls.Add(Me.ToLabel)
        Me.RequestGroup.Controls.Add(Me.FromLabel)
        Me.RequestGroup.Controls.Add(Me.DateTo)
        Me.RequestGroup.Controls.Add(Me.DateFrom)
        Me.RequestGroup.Location = New System.Drawing.Point(11, 12)
        Me.RequestGroup.Name = "RequestGroup"
        Me.RequestGroup.Size = New System.Drawing.Size(519, 171)
        Me.RequestGroup.TabIndex = 4
        Me.RequestGroup.Text = "Stückliste:"
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectionLabel.Location = New System.Drawing.Point(159, 130)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(102, 13)
        Me.SelectionLabel.TabIndex = 108
        Me.SelectionLabel.Text = "Alle Vertreter"
        '
        'SelectionCombo
        '
        Me.SelectionCombo.Location = New System.Drawing.Point(159, 146)
        Me.SelectionCombo.Name = "SelectionCombo"
        Me.SelectionCombo.Properties.AllowMultiSelect = True
        Me.SelectionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectionCombo.Properties.DropDownRows = 9
        Me.SelectionCombo.Properties.SelectAllItemCaption = "Alle auswählen"
        Me.SelectionCombo.Size = New System.Drawing.Size(302, 20)
        Me.SelectionCombo.TabIndex = 107
        '
        'HideZeroCheck
        '
        Me.HideZeroCheck.EditValue = True
        Me.HideZeroCheck.Location = New System.Drawing.Point(157, 97)
        Me.HideZeroCheck.Name = "HideZeroCheck"
        Me.HideZeroCheck.Properties.Caption = ""
        Me.HideZeroCheck.Size = New System.Drawing.Size(291, 20)
        ToolTipTitleItem1.Text = "Tooltip"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.HideZeroCheck.SuperTip = SuperToolTip1
        Me.HideZeroCheck.TabIndex = 106
        '
        'DetailCheck
        '
        Me.DetailCheck.Location = New System.Drawing.Point(157, 72)
        Me.DetailCheck.Name = "DetailCheck"
        Me.DetailCheck.Properties.Caption = ""
        Me.DetailCheck.Size = New System.Drawing.Size(126, 20)
        ToolTipTitleItem2.Text = "Tooltip"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Wählen Sie hier ihren Verkäufer aus. Der Vertreter mit seinen Kunden wird ausgefi" &
    "ltert"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = resources.GetString("ToolTipTitleItem3.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.DetailCheck.SuperTip = SuperToolTip2
        Me.DetailCheck.TabIndex = 105
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(42, 29)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(91, 13)
        Me.TitleLabel.TabIndex = 104
        Me.TitleLabel.Text = "Alle % anzeigen"
        '
        'PageSelectButton
        '
        Me.PageSelectButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PageSelectButton.Location = New System.Drawing.Point(157, 45)
        Me.PageSelectButton.Name = "PageSelectButton"
        Me.PageSelectButton.Size = New System.Drawing.Size(277, 20)
        Me.PageSelectButton.TabIndex = 103
        Me.PageSelectButton.TabStop = False
        Me.PageSelectButton.ToolTip = "Anzeigen der Artikel, bei denen für einen Monat kein Verkaufspreis existiert."
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(42, 97)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Kostenträger:"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(10, 74)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Bis:"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(10, 48)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "Von:"
        '
        'DateTo
        '
        Me.DateTo.EditValue = Nothing
        Me.DateTo.Location = New System.Drawing.Point(42, 71)
        Me.DateTo.Name = "DateTo"
        Me.DateTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateTo.Properties.DisplayFormat.FormatString = "d"
        Me.DateTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateTo.Properties.EditFormat.FormatString = "d"
        Me.DateTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateTo.Properties.Mask.EditMask = "d"
        Me.DateTo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateTo.Properties.ShowWeekNumbers = True
        Me.DateTo.Size = New System.Drawing.Size(85, 20)
        Me.DateTo.TabIndex = 92
        Me.DateTo.TabStop = False
        '
        'DateFrom
        '
        Me.DateFrom.EditValue = Nothing
        Me.DateFrom.Location = New System.Drawing.Point(42, 45)
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateFrom.Properties.DisplayFormat.FormatString = "d"
        Me.DateFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateFrom.Properties.EditFormat.FormatString = "d"
        Me.DateFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateFrom.Properties.Mask.EditMask = "d"
        Me.DateFrom.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateFrom.Properties.ShowWeekNumbers = True
        Me.DateFrom.Size = New System.Drawing.Size(85, 20)
        Me.DateFrom.TabIndex = 91
        Me.DateFrom.TabStop = False
        '
        'FirstOptionCheck
        '
        Me.FirstOptionCheck.Location = New System.Drawing.Point(441, 33)
        Me.FirstOptionCheck.Name = "FirstOptionCheck"
        Me.FirstOptionCheck.Properties.Caption = "Mehrere"
        Me.FirstOptionCheck.Size = New System.Drawing.Size(77, 20)
        Me.FirstOptionCheck.TabIndex = 99
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TypeLabel.Location = New System.Drawing.Point(13, 36)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(54, 13)
        Me.TypeLabel.TabIndex = 96
        Me.TypeLabel.Text = "Stichtage:"
        '
        'FirstPeriodCombo
        '
        Me.FirstPeriodCombo.Location = New System.Drawing.Point(73, 33)
        Me.FirstPeriodCombo.Name = "FirstPeriodCombo"
        Me.FirstPeriodCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstPeriodCombo.Properties.Items.AddRange(New Object() {"Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember", "Stückliste", "Zellnachweis", "Fakturawert", "Rohertrag", " "})
        Me.FirstPeriodCombo.Size = New System.Drawing.Size(349, 20)
        Me.FirstPeriodCombo.TabIndex = 95
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdOptionCheck)
        Me.FilterGroup.Controls.Add(Me.SecondOptionCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdPeriodCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdPeriodLabel)
        Me.FilterGroup.Controls.Add(Me.SecondPeriodCombo)
        Me.FilterGroup.Controls.Add(Me.SecondPeriodLabel)
        Me.FilterGroup.Controls.Add(Me.FirstOptionCheck)
        Me.FilterGroup.Controls.Add(Me.FirstPeriodCombo)
        Me.FilterGroup.Controls.Add(Me.TypeLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 189)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(518, 113)
        Me.FilterGroup.TabIndex = 9
        Me.FilterGroup.Text = "Filterung"
        '
        'ThirdOptionCheck
        '
        Me.ThirdOptionCheck.Location = New System.Drawing.Point(441, 85)
        Me.ThirdOptionCheck.Name = "ThirdOptionCheck"
        Me.ThirdOptionCheck.Properties.Caption = "Mehrere"
        Me.ThirdOptionCheck.Size = New System.Drawing.Size(77, 20)
        Me.ThirdOptionCheck.TabIndex = 105
        '
        'SecondOptionCheck
        '
        Me.SecondOptionCheck.Location = New System.Drawing.Point(441, 60)
        Me.SecondOptionCheck.Name = "SecondOptionCheck"
        Me.SecondOptionCheck.Properties.Caption = "Mehrere"
        Me.SecondOptionCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondOptionCheck.TabIndex = 104
        '
        'ThirdPeriodCombo
        '
        Me.ThirdPeriodCombo.Location = New System.Drawing.Point(73, 85)
        Me.ThirdPeriodCombo.Name = "ThirdPeriodCombo"
        Me.ThirdPeriodCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdPeriodCombo.Properties.Items.AddRange(New Object() {"Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember", "Stückliste", "Zellnachweis", "Fakturawert", "Rohertrag", " "})
        Me.ThirdPeriodCombo.Size = New System.Drawing.Size(349, 20)
        Me.ThirdPeriodCombo.TabIndex = 102
        '
        'ThirdPeriodLabel
        '
        Me.ThirdPeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdPeriodLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdPeriodLabel.Name = "ThirdPeriodLabel"
        Me.ThirdPeriodLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdPeriodLabel.TabIndex = 103
        Me.ThirdPeriodLabel.Text = "Gruppe:"
        '
        'SecondPeriodCombo
        '
        Me.SecondPeriodCombo.Location = New System.Drawing.Point(73, 59)
        Me.SecondPeriodCombo.Name = "SecondPeriodCombo"
        Me.SecondPeriodCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondPeriodCombo.Properties.Items.AddRange(New Object() {"Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember", "Stückliste", "Zellnachweis", "Fakturawert", "Rohertrag", " "})
        Me.SecondPeriodCombo.Size = New System.Drawing.Size(349, 20)
        Me.SecondPeriodCombo.TabIndex = 100
        '
        'SecondPeriodLabel
        '
        Me.SecondPeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondPeriodLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondPeriodLabel.Name = "SecondPeriodLabel"
        Me.SecondPeriodLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondPeriodLabel.TabIndex = 101
        Me.SecondPeriodLabel.Text = "Debitor:"
        '
        'OpenButton
        '
        Me.OpenButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.OpenButton.Location = New System.Drawing.Point(12, 347)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(101, 31)
        Me.OpenButton.TabIndex = 15
        Me.OpenButton.Text = "&Artikelgruppe"
        '
        'GenerateButton
        '
        Me.GenerateButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.GenerateButton.Location = New System.Drawing.Point(12, 308)
        Me.GenerateButton.Name = "GenerateButton"
        Me.GenerateButton.Size = New System.Drawing.Size(101, 31)
        Me.GenerateButton.TabIndex = 14
        Me.GenerateButton.Text = ""
        '
        'FolderGroup
        '
        Me.FolderGroup.Controls.Add(Me.FolderLabel)
        Me.FolderGroup.Controls.Add(Me.FolderEdit)
        Me.FolderGroup.Controls.Add(Me.BrowseButton)
        Me.FolderGroup.Location = New System.Drawing.Point(119, 308)
        Me.FolderGroup.Name = "FolderGroup"
        Me.FolderGroup.Size = New System.Drawing.Size(411, 70)
        Me.FolderGroup.TabIndex = 16
        Me.FolderGroup.Text = "Filterung"
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FolderLabel.Location = New System.Drawing.Point(15, 25)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(124, 13)
        Me.FolderLabel.TabIndex = 269
        Me.FolderLabel.Text = "Suchkriterium allgemein:"
        '
        'FolderEdit
        '
        Me.FolderEdit.Location = New System.Drawing.Point(15, 44)
        Me.FolderEdit.Name = "FolderEdit"
        Me.FolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FolderEdit.Size = New System.Drawing.Size(369, 20)
        Me.FolderEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(384, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(11, 384)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(519, 68)
        Me.ProgressGroup.TabIndex = 140
        Me.ProgressGroup.Text = "Fortschritt:"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(509, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'AbsoluteValueCheck
        '
        Me.AbsoluteValueCheck.EditValue = True
        Me.AbsoluteValueCheck.Location = New System.Drawing.Point(290, 72)
        Me.AbsoluteValueCheck.Name = "AbsoluteValueCheck"
        Me.AbsoluteValueCheck.Properties.Caption = "Ohne ArtNo"
        Me.AbsoluteValueCheck.Size = New System.Drawing.Size(158, 20)
        ToolTipTitleItem4.Text = "Tooltip"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Wenn Artikel im selben Monat angelegt, als auch gelöscht werden, werden sie beim" &
    " Erstellen der Stückliste nicht mitgerechnet."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.AbsoluteValueCheck.SuperTip = SuperToolTip3
        Me.AbsoluteValueCheck.TabIndex = 109
        '
        'ReportFilterForm18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 457)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.FolderGroup)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.GenerateButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.RequestGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stückliste"
        CType(Me.RequestGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RequestGroup.ResumeLayout(False)
        Me.RequestGroup.PerformLayout()
        CType(Me.SelectionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HideZeroCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstPeriodCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdPeriodCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondPeriodCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FolderGroup.ResumeLayout(False)
        Me.FolderGroup.PerformLayout()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AbsoluteValueCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RequestGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As Label
    Friend WithEvents FromLabel As Label
    Friend WithEvents DateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstPeriodCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ThirdOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdPeriodCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdPeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondPeriodCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondPeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageSelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GenerateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As Label
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DetailCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HideZeroCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectionCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents AbsoluteValueCheck As DevExpress.XtraEditors.CheckEdit
End Class
