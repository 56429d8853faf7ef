<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма замещает Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm5))
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncludeTotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SelectAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDate = New DevExpress.XtraEditors.DateEdit()
        Me.FromDate = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraLabelTwo = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TrimSecondButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.IncludeTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExtraGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.IncludeTotalsCheck)
        Me.ParametersGroup.Controls.Add(Me.FolderLabel)
        Me.ParametersGroup.Controls.Add(Me.FolderLookUp)
        Me.ParametersGroup.Controls.Add(Me.SecondLabel)
        Me.ParametersGroup.Controls.Add(Me.SecondCheckedCombo)
        Me.ParametersGroup.Controls.Add(Me.FirstLabel)
        Me.ParametersGroup.Controls.Add(Me.FirstCheckedCombo)
        Me.ParametersGroup.Controls.Add(Me.SelectAllButton)
        Me.ParametersGroup.Controls.Add(Me.ToLabel)
        Me.ParametersGroup.Controls.Add(Me.FromLabel)
        Me.ParametersGroup.Controls.Add(Me.ToDate)
        Me.ParametersGroup.Controls.Add(Me.FromDate)
        Me.ParametersGroup.Location = New System.Drawing.Point(12, 12)
        Me.ParametersGroup.Name = "ParametersGroup"
        Me.ParametersGroup.Size = New System.Drawing.Size(416, 203)
        Me.ParametersGroup.TabIndex = 1
        Me.ParametersGroup.Text = "Параметры"
        '
        'IncludeTotalsCheck
        '
        Me.IncludeTotalsCheck.Location = New System.Drawing.Point(100, 66)
        Me.IncludeTotalsCheck.Name = "IncludeTotalsCheck"
        Me.IncludeTotalsCheck.Properties.Caption = " "
        Me.IncludeTotalsCheck.Size = New System.Drawing.Size(81, 20)
        ToolTipTitleItem1.Text = "Показывать"
        ToolTipItem2.Text = "Если галка стоит то выводится фраза:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "без учета отмененных проводок"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.IncludeTotalsCheck.SuperTip = SuperToolTip1
        Me.IncludeTotalsCheck.TabIndex = 102
        '
        'FolderLabel
        '
        Me.FolderLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.FolderLabel.Appearance.Options.UseForeColor = True
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FolderLabel.Location = New System.Drawing.Point(97, 175)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(103, 13)
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.FolderLabel.SuperTip = SuperToolTip3
        Me.FolderLabel.TabIndex = 100
        Me.FolderLabel.Text = "Компания"
        '
        'FolderLookUp
        '
        Me.FolderLookUp.Location = New System.Drawing.Point(238, 172)
        Me.FolderLookUp.Name = "FolderLookUp"
        Me.FolderLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FolderLookUp.Properties.NullText = String.Empty
        Me.FolderLookUp.Size = New System.Drawing.Size(161, 20)
        ToolTipTitleItem2.Text = "Показывать"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Если галка стоит и параметр не выбирать, то выводится фраза ""за все время"""
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.FolderLookUp.SuperTip = SuperToolTip2
        Me.FolderLookUp.TabIndex = 101
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondLabel.Location = New System.Drawing.Point(97, 128)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(102, 13)
        Me.SecondLabel.TabIndex = 99
        Me.SecondLabel.Text = "Вид аналитики 5"
        '
        'SecondCheckedCombo
        '
        Me.SecondCheckedCombo.Location = New System.Drawing.Point(97, 146)
        Me.SecondCheckedCombo.Name = "SecondCheckedCombo"
        Me.SecondCheckedCombo.Properties.AllowMultiSelect = True
        Me.SecondCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondCheckedCombo.Properties.DropDownRows = 14
        Me.SecondCheckedCombo.Properties.SelectAllItemCaption = "Все"
        Me.SecondCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.SecondCheckedCombo.TabIndex = 98
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstLabel.Location = New System.Drawing.Point(97, 86)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(115, 13)
        Me.FirstLabel.TabIndex = 97
        Me.FirstLabel.Text = "Вид аналитики 2"
        '
        'FirstCheckedCombo
        '
        Me.FirstCheckedCombo.Location = New System.Drawing.Point(97, 104)
        Me.FirstCheckedCombo.Name = "FirstCheckedCombo"
        Me.FirstCheckedCombo.Properties.AllowMultiSelect = True
        Me.FirstCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstCheckedCombo.Properties.DropDownRows = 14
        Me.FirstCheckedCombo.Properties.SelectAllItemCaption = "Все"
        Me.FirstCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.FirstCheckedCombo.TabIndex = 95
        '
        'SelectAllButton
        '
        Me.SelectAllButton.Location = New System.Drawing.Point(97, 38)
        Me.SelectAllButton.Name = "SelectAllButton"
        Me.SelectAllButton.Size = New System.Drawing.Size(84, 22)
        Me.SelectAllButton.TabIndex = 94
        Me.SelectAllButton.Text = "За текущий"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "по"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "с по"
        '
        'ToDate
        '
        Me.ToDate.EditValue = Nothing
        Me.ToDate.Location = New System.Drawing.Point(314, 61)
        Me.ToDate.Name = "ToDate"
        Me.ToDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDate.Properties.DisplayFormat.FormatString = "d"
        Me.ToDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.EditFormat.FormatString = "d"
        Me.ToDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.Mask.EditMask = "d"
        Me.ToDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDate.Properties.ShowWeekNumbers = True
        Me.ToDate.Size = New System.Drawing.Size(85, 20)
        Me.ToDate.TabIndex = 92
        '
        'FromDate
        '
        Me.FromDate.EditValue = Nothing
        Me.FromDate.Location = New System.Drawing.Point(314, 35)
        Me.FromDate.Name = "FromDate"
        Me.FromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDate.Properties.DisplayFormat.FormatString = "d"
        Me.FromDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.EditFormat.FormatString = "d"
        Me.FromDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.Mask.EditMask = "d"
        Me.FromDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Properties.ShowWeekNumbers = True
        Me.FromDate.Size = New System.Drawing.Size(85, 20)
        Me.FromDate.TabIndex = 91
        Me.FromDate.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(14, 350)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 2
        Me.PreviewButton.Text = "Показать"
        '
        'ExtraGroup
        '
        Me.ExtraGroup.Controls.Add(Me.ExtraLabelTwo)
        Me.ExtraGroup.Controls.Add(Me.SecondTextEdit)
        Me.ExtraGroup.Controls.Add(Me.TrimSecondButton)
        Me.ExtraGroup.Controls.Add(Me.ExtraLabel)
        Me.ExtraGroup.Controls.Add(Me.SearchTextEdit)
        Me.ExtraGroup.Controls.Add(Me.BrowseFirstButton)
        Me.ExtraGroup.Location = New System.Drawing.Point(14, 221)
        Me.ExtraGroup.Name = "ExtraGroup"
        Me.ExtraGroup.Size = New System.Drawing.Size(414, 123)
        Me.ExtraGroup.TabIndex = 13
        Me.ExtraGroup.Text = "Дополнительно"
        '
        'ExtraLabel
        '
        Me.ExtraLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExtraLabel.Location = New System.Drawing.Point(15, 25)
        Me.ExtraLabel.Name = "ExtraLabel"
        Me.ExtraLabel.Size = New System.Drawing.Size(124, 13)
        Me.ExtraLabel.TabIndex = 269
        Me.ExtraLabel.Text = "Суффикс имени файла"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchTextEdit.Size = New System.Drawing.Size(361, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'BrowseFirstButton
        '
        Me.BrowseFirstButton.Location = New System.Drawing.Point(376, 44)
        Me.BrowseFirstButton.Name = "BrowseFirstButton"
        Me.BrowseFirstButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseFirstButton.TabIndex = 268
        Me.BrowseFirstButton.Text = "..."
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(121, 350)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(159, 31)
        Me.PrintButton.TabIndex = 15
        Me.PrintButton.Text = "Создать отчет по проводкам"
        '
        'ExtraLabelTwo
        '
        Me.ExtraLabelTwo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExtraLabelTwo.Location = New System.Drawing.Point(15, 70)
        Me.ExtraLabelTwo.Name = "ExtraLabelTwo"
        Me.ExtraLabelTwo.Size = New System.Drawing.Size(124, 13)
        Me.ExtraLabelTwo.TabIndex = 272
        Me.ExtraLabelTwo.Text = "Суффикс имени файла"
        '
        'SecondTextEdit
        '
        Me.SecondTextEdit.Location = New System.Drawing.Point(15, 89)
        Me.SecondTextEdit.Name = "SecondTextEdit"
        Me.SecondTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondTextEdit.Size = New System.Drawing.Size(361, 20)
        Me.SecondTextEdit.TabIndex = 270
        '
        'TrimSecondButton
        '
        Me.TrimSecondButton.Location = New System.Drawing.Point(376, 89)
        Me.TrimSecondButton.Name = "TrimSecondButton"
        Me.TrimSecondButton.Size = New System.Drawing.Size(23, 19)
        Me.TrimSecondButton.TabIndex = 271
        Me.TrimSecondButton.Text = "..."
        '
        'DateRangeReportForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 384)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.ExtraGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ParametersGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Отчет по проводкам"
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.IncludeTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExtraGroup.ResumeLayout(False)
        Me.ExtraGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents IncludeTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraLabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TrimSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
End Class
