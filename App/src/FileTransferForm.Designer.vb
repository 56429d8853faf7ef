<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileTransferForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileTransferForm))
        Me.SourceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RemarksEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RemarksLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TargetPathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionFourthCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionSecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionFirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionBothCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CurrentGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CurrentCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CurrentCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CurrentNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentOwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CurrentOwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UseDefaultPathCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UseCustomPathCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PeriodGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DateToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateFromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SourceGroup.SuspendLayout()
        CType(Me.RemarksEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.OptionFourthCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionSecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionFirstCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionBothCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionThirdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CurrentGroup.SuspendLayout()
        CType(Me.CurrentCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentOwnerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseDefaultPathCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseCustomPathCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PeriodGroup.SuspendLayout()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SourceGroup
        '
        Me.SourceGroup.Controls.Add(Me.RemarksEdit)
        Me.SourceGroup.Controls.Add(Me.RemarksLabel)
        Me.SourceGroup.Controls.Add(Me.CodeEdit)
        Me.SourceGroup.Controls.Add(Me.CodeLabel)
        Me.SourceGroup.Controls.Add(Me.NameEdit)
        Me.SourceGroup.Controls.Add(Me.NameLabel)
        Me.SourceGroup.Location = New System.Drawing.Point(11, 137)
        Me.SourceGroup.Name = "GroupControl1"
        Me.SourceGroup.Size = New System.Drawing.Size(395, 125)
        Me.SourceGroup.TabIndex = 0
        Me.SourceGroup.Text = "Цілі архівування"
        '
        'RemarksEdit
        '
        Me.RemarksEdit.Location = New System.Drawing.Point(74, 87)
        Me.RemarksEdit.Name = "yt"
        Me.RemarksEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RemarksEdit.Properties.MaxLength = 150
        Me.RemarksEdit.Size = New System.Drawing.Size(312, 20)
        Me.RemarksEdit.TabIndex = 5
        '
        'RemarksLabel
        '
        Me.RemarksLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RemarksLabel.Location = New System.Drawing.Point(9, 90)
        Me.RemarksLabel.Name = "tt"
        Me.RemarksLabel.Size = New System.Drawing.Size(32, 13)
        Me.RemarksLabel.TabIndex = 303
        Me.RemarksLabel.Text = "Папка:"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(74, 35)
        Me.CodeEdit.Name = "yz"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Mask.EditMask = "\d+"
        Me.CodeEdit.Properties.Mask.SaveLiteral = False
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaxLength = 3
        Me.CodeEdit.Size = New System.Drawing.Size(47, 20)
        Me.CodeEdit.TabIndex = 1
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(9, 38)
        Me.CodeLabel.Name = "kk"
        Me.CodeLabel.Size = New System.Drawing.Size(39, 13)
        Me.CodeLabel.TabIndex = 301
        Me.CodeLabel.Text = "Захід №"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(74, 61)
        Me.NameEdit.Name = "yr"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.MaxLength = 50
        Me.NameEdit.Size = New System.Drawing.Size(312, 20)
        Me.NameEdit.TabIndex = 3
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(9, 64)
        Me.NameLabel.Name = "jp"
        Me.NameLabel.Size = New System.Drawing.Size(52, 13)
        Me.NameLabel.TabIndex = 299
        Me.NameLabel.Text = "Примітки:"
        '
        'CopyButton
        '
        Me.CopyButton.Image = ImageResources.GetBitmap1155()
        Me.CopyButton.Location = New System.Drawing.Point(700, 351)
        Me.CopyButton.Name = "qn"
        Me.CopyButton.Size = New System.Drawing.Size(100, 26)
        Me.CopyButton.TabIndex = 299
        Me.CopyButton.Text = "Скінути И"
        '
        'TargetPathEdit
        '
        Me.TargetPathEdit.Location = New System.Drawing.Point(423, 325)
        Me.TargetPathEdit.Name = "go"
        Me.TargetPathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetPathEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TargetPathEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TargetPathEdit.Properties.MaxLength = 50
        Me.TargetPathEdit.Properties.[ReadOnly] = True
        Me.TargetPathEdit.Size = New System.Drawing.Size(377, 20)
        Me.TargetPathEdit.TabIndex = 304
        '
        'TargetPathLabel
        '
        Me.TargetPathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TargetPathLabel.Location = New System.Drawing.Point(423, 306)
        Me.TargetPathLabel.Name = "yy"
        Me.TargetPathLabel.Size = New System.Drawing.Size(134, 13)
        Me.TargetPathLabel.TabIndex = 305
        Me.TargetPathLabel.Text = "Результуючий архів:"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.OptionFourthCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionSecondCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionFirstCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionBothCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionThirdCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionAllCheck)
        Me.OptionsGroup.Enabled = False
        Me.OptionsGroup.Location = New System.Drawing.Point(423, 122)
        Me.OptionsGroup.Name = "la"
        Me.OptionsGroup.Size = New System.Drawing.Size(377, 140)
        Me.OptionsGroup.TabIndex = 306
        Me.OptionsGroup.Text = "Параметри результуючого архіву:"
        '
        'OptionFourthCheck
        '
        Me.OptionFourthCheck.Location = New System.Drawing.Point(16, 107)
        Me.OptionFourthCheck.Name = "ef"
        Me.OptionFourthCheck.Properties.Caption = "Додавати дату останньої зміни файлу"
        Me.OptionFourthCheck.Size = New System.Drawing.Size(105, 19)
        Me.OptionFourthCheck.TabIndex = 315
        '
        'OptionSecondCheck
        '
        Me.OptionSecondCheck.Location = New System.Drawing.Point(140, 57)
        Me.OptionSecondCheck.Name = "jk"
        Me.OptionSecondCheck.Properties.Caption = "З паролем"
        Me.OptionSecondCheck.Size = New System.Drawing.Size(87, 19)
        Me.OptionSecondCheck.TabIndex = 314
        '
        'OptionFirstCheck
        '
        Me.OptionFirstCheck.Location = New System.Drawing.Point(140, 32)
        Me.OptionFirstCheck.Name = "yk"
        Me.OptionFirstCheck.Properties.Caption = "Шифрувати"
        Me.OptionFirstCheck.Size = New System.Drawing.Size(87, 19)
        Me.OptionFirstCheck.TabIndex = 313
        '
        'OptionBothCheck
        '
        Me.OptionBothCheck.Location = New System.Drawing.Point(16, 82)
        Me.OptionBothCheck.Name = "jj"
        Me.OptionBothCheck.Properties.Caption = "Видаляти файли"
        Me.OptionBothCheck.Size = New System.Drawing.Size(87, 19)
        Me.OptionBothCheck.TabIndex = 312
        '
        'OptionThirdCheck
        '
        Me.OptionThirdCheck.Location = New System.Drawing.Point(16, 57)
        Me.OptionThirdCheck.Name = "ko"
        Me.OptionThirdCheck.Properties.Caption = "Заархівувати"
        Me.OptionThirdCheck.Size = New System.Drawing.Size(87, 19)
        Me.OptionThirdCheck.TabIndex = 311
        '
        'OptionAllCheck
        '
        Me.OptionAllCheck.Location = New System.Drawing.Point(16, 32)
        Me.OptionAllCheck.Name = "hl"
        Me.OptionAllCheck.Properties.Caption = "Архівувати файли"
        Me.OptionAllCheck.Size = New System.Drawing.Size(87, 19)
        Me.OptionAllCheck.TabIndex = 310
        '
        'CurrentGroup
        '
        Me.CurrentGroup.Controls.Add(Me.CurrentCodeEdit)
        Me.CurrentGroup.Controls.Add(Me.CurrentCodeLabel)
        Me.CurrentGroup.Controls.Add(Me.CurrentNameEdit)
        Me.CurrentGroup.Controls.Add(Me.CurrentNameLabel)
        Me.CurrentGroup.Controls.Add(Me.CurrentOwnerEdit)
        Me.CurrentGroup.Controls.Add(Me.CurrentOwnerLabel)
        Me.CurrentGroup.Location = New System.Drawing.Point(11, 12)
        Me.CurrentGroup.Name = "GroupControl2"
        Me.CurrentGroup.Size = New System.Drawing.Size(395, 109)
        Me.CurrentGroup.TabIndex = 307
        Me.CurrentGroup.Text = "Ціль архівування:"
        '
        'CurrentCodeEdit
        '
        Me.CurrentCodeEdit.Location = New System.Drawing.Point(74, 25)
        Me.CurrentCodeEdit.Name = "jy"
        Me.CurrentCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CurrentCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CurrentCodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CurrentCodeEdit.Properties.MaxLength = 3
        Me.CurrentCodeEdit.Properties.[ReadOnly] = True
        Me.CurrentCodeEdit.Size = New System.Drawing.Size(47, 20)
        Me.CurrentCodeEdit.TabIndex = 302
        '
        'CurrentCodeLabel
        '
        Me.CurrentCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CurrentCodeLabel.Location = New System.Drawing.Point(9, 28)
        Me.CurrentCodeLabel.Name = "ke"
        Me.CurrentCodeLabel.Size = New System.Drawing.Size(39, 13)
        Me.CurrentCodeLabel.TabIndex = 303
        Me.CurrentCodeLabel.Text = "Захід №"
        '
        'CurrentNameEdit
        '
        Me.CurrentNameEdit.Location = New System.Drawing.Point(74, 77)
        Me.CurrentNameEdit.Name = "jn"
        Me.CurrentNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CurrentNameEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CurrentNameEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CurrentNameEdit.Properties.MaxLength = 50
        Me.CurrentNameEdit.Properties.[ReadOnly] = True
        Me.CurrentNameEdit.Size = New System.Drawing.Size(312, 20)
        Me.CurrentNameEdit.TabIndex = 300
        '
        'CurrentNameLabel
        '
        Me.CurrentNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CurrentNameLabel.Location = New System.Drawing.Point(9, 80)
        Me.CurrentNameLabel.Name = "ff"
        Me.CurrentNameLabel.Size = New System.Drawing.Size(30, 13)
        Me.CurrentNameLabel.TabIndex = 301
        Me.CurrentNameLabel.Text = "Папка:"
        '
        'CurrentOwnerEdit
        '
        Me.CurrentOwnerEdit.Location = New System.Drawing.Point(74, 51)
        Me.CurrentOwnerEdit.Name = "js"
        Me.CurrentOwnerEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CurrentOwnerEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CurrentOwnerEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CurrentOwnerEdit.Properties.MaxLength = 50
        Me.CurrentOwnerEdit.Properties.[ReadOnly] = True
        Me.CurrentOwnerEdit.Size = New System.Drawing.Size(312, 20)
        Me.CurrentOwnerEdit.TabIndex = 298
        '
        'CurrentOwnerLabel
        '
        Me.CurrentOwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CurrentOwnerLabel.Location = New System.Drawing.Point(9, 54)
        Me.CurrentOwnerLabel.Name = "yh"
        Me.CurrentOwnerLabel.Size = New System.Drawing.Size(33, 13)
        Me.CurrentOwnerLabel.TabIndex = 299
        Me.CurrentOwnerLabel.Text = "Назва:"
        '
        'UseDefaultPathCheck
        '
        Me.UseDefaultPathCheck.Location = New System.Drawing.Point(439, 61)
        Me.UseDefaultPathCheck.Name = "jj"
        Me.UseDefaultPathCheck.Properties.Caption = "Використовувати свій архіватор"
        Me.UseDefaultPathCheck.Size = New System.Drawing.Size(136, 19)
        ToolTipTitleItem1.Text = "Використовувати свій архіватор"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Буде можливість задати свій архіватор, який можна взяти з сайту tools.example (о" &
    "сь кнопка для переходу на потрібну сторінку)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.UseDefaultPathCheck.SuperTip = SuperToolTip1
        Me.UseDefaultPathCheck.TabIndex = 308
        '
        'UseCustomPathCheck
        '
        Me.UseCustomPathCheck.Location = New System.Drawing.Point(439, 86)
        Me.UseCustomPathCheck.Name = "jd"
        Me.UseCustomPathCheck.Properties.Caption = "Використовувати WinRar"
        Me.UseCustomPathCheck.Size = New System.Drawing.Size(136, 19)
        ToolTipTitleItem2.Text = "Використовувати WinRar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.UseCustomPathCheck.SuperTip = SuperToolTip2
        Me.UseCustomPathCheck.TabIndex = 309
        '
        'PeriodGroup
        '
        Me.PeriodGroup.Controls.Add(Me.DateToLabel)
        Me.PeriodGroup.Controls.Add(Me.EndDateEdit)
        Me.PeriodGroup.Controls.Add(Me.DateFromLabel)
        Me.PeriodGroup.Controls.Add(Me.StartDateEdit)
        Me.PeriodGroup.Controls.Add(Me.OwnerEdit)
        Me.PeriodGroup.Controls.Add(Me.OwnerLabel)
        Me.PeriodGroup.Location = New System.Drawing.Point(12, 288)
        Me.PeriodGroup.Name = "xx"
        Me.PeriodGroup.Size = New System.Drawing.Size(395, 119)
        Me.PeriodGroup.TabIndex = 310
        Me.PeriodGroup.Text = "Резервне копіювання:"
        '
        'DateToLabel
        '
        Me.DateToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateToLabel.Location = New System.Drawing.Point(43, 92)
        Me.DateToLabel.Name = "xw"
        Me.DateToLabel.Size = New System.Drawing.Size(19, 13)
        Me.DateToLabel.TabIndex = 303
        Me.DateToLabel.Text = "kcd:"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(75, 89)
        Me.EndDateEdit.Name = "hh"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 9
        Me.EndDateEdit.TabStop = False
        '
        'DateFromLabel
        '
        Me.DateFromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateFromLabel.Location = New System.Drawing.Point(43, 66)
        Me.DateFromLabel.Name = "yx"
        Me.DateFromLabel.Size = New System.Drawing.Size(19, 13)
        Me.DateFromLabel.TabIndex = 301
        Me.DateFromLabel.Text = "hcd:"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(75, 63)
        Me.StartDateEdit.Name = "rr"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 7
        Me.StartDateEdit.TabStop = False
        '
        'OwnerEdit
        '
        Me.OwnerEdit.Location = New System.Drawing.Point(75, 37)
        Me.OwnerEdit.Name = "yd"
        Me.OwnerEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OwnerEdit.Properties.MaxLength = 50
        Me.OwnerEdit.Size = New System.Drawing.Size(312, 20)
        Me.OwnerEdit.TabIndex = 5
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OwnerLabel.Location = New System.Drawing.Point(10, 40)
        Me.OwnerLabel.Name = "xv"
        Me.OwnerLabel.Size = New System.Drawing.Size(52, 13)
        Me.OwnerLabel.TabIndex = 299
        Me.OwnerLabel.Text = "Примітки:"
        '
        'FileTransferForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 441)
        Me.Controls.Add(Me.PeriodGroup)
        Me.Controls.Add(Me.UseCustomPathCheck)
        Me.Controls.Add(Me.UseDefaultPathCheck)
        Me.Controls.Add(Me.CurrentGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.TargetPathLabel)
        Me.Controls.Add(Me.TargetPathEdit)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.SourceGroup)
        Me.MaximizeBox = False
        Me.Name = "vd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Додавання нового завдання для створення резервної копії"
        Me.TopMost = True
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SourceGroup.ResumeLayout(False)
        Me.SourceGroup.PerformLayout()
        CType(Me.RemarksEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.OptionFourthCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionSecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionFirstCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionBothCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionThirdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CurrentGroup.ResumeLayout(False)
        Me.CurrentGroup.PerformLayout()
        CType(Me.CurrentCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentOwnerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseDefaultPathCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseCustomPathCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PeriodGroup.ResumeLayout(False)
        Me.PeriodGroup.PerformLayout()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TargetPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrentGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentOwnerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentOwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UseDefaultPathCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UseCustomPathCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionFourthCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionSecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionFirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionBothCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionThirdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateFromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OwnerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RemarksEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RemarksLabel As DevExpress.XtraEditors.LabelControl
End Class
