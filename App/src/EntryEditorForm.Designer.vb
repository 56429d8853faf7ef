<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryEditorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditorForm))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeInput = New DevExpress.XtraEditors.TimeEdit()
        Me.DateInput = New DevExpress.XtraEditors.DateEdit()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountInput = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DescriptionMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TitlePanel = New DevExpress.XtraEditors.PanelControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TimeInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateInput.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        CType(Me.MemoGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoGroup.SuspendLayout()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitlePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TitlePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.TitleLabel)
        Me.PanelControl2.Controls.Add(Me.TimeInput)
        Me.PanelControl2.Controls.Add(Me.DateInput)
        Me.PanelControl2.Controls.Add(Me.LookupButton)
        Me.PanelControl2.Controls.Add(Me.NotesButton)
        Me.PanelControl2.Controls.Add(Me.AmountInput)
        Me.PanelControl2.Controls.Add(Me.AmountLabel)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 51)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(527, 142)
        Me.PanelControl2.TabIndex = 5
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(9, 5)
        Me.TitleLabel.Name = "LabelControl11"
        Me.TitleLabel.Size = New System.Drawing.Size(99, 23)
        Me.TitleLabel.TabIndex = 111
        Me.TitleLabel.Text = "Zaman :"
        '
        'TimeInput
        '
        Me.TimeInput.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.TimeInput.Location = New System.Drawing.Point(151, 34)
        Me.TimeInput.Name = "TimeEdit2"
        Me.TimeInput.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeInput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TimeInput.Properties.Appearance.Options.UseFont = True
        Me.TimeInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeInput.Properties.Mask.EditMask = "HH:mm"
        Me.TimeInput.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeInput.Size = New System.Drawing.Size(73, 30)
        Me.TimeInput.TabIndex = 110
        '
        'DateInput
        '
        Me.DateInput.EditValue = Nothing
        Me.DateInput.Location = New System.Drawing.Point(5, 34)
        Me.DateInput.Name = "DateEdit1"
        Me.DateInput.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateInput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateInput.Properties.Appearance.Options.UseFont = True
        Me.DateInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateInput.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateInput.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateInput.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateInput.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateInput.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateInput.Properties.ShowWeekNumbers = True
        Me.DateInput.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateInput.Size = New System.Drawing.Size(140, 30)
        Me.DateInput.TabIndex = 109
        '
        'LookupButton
        '
        Me.LookupButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupButton.Appearance.Options.UseFont = True
        Me.LookupButton.Image = ImageResources.GetBitmap272()
        Me.LookupButton.Location = New System.Drawing.Point(372, 90)
        Me.LookupButton.Name = "SimpleButton1"
        Me.LookupButton.Size = New System.Drawing.Size(149, 44)
        Me.LookupButton.TabIndex = 104
        Me.LookupButton.Text = "Kaydet"
        '
        'NotesButton
        '
        Me.NotesButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NotesButton.Appearance.Options.UseFont = True
        Me.NotesButton.Image = ImageResources.GetBitmap0032()
        Me.NotesButton.Location = New System.Drawing.Point(245, 90)
        Me.NotesButton.Name = "SimpleButton2"
        Me.NotesButton.Size = New System.Drawing.Size(121, 44)
        Me.NotesButton.TabIndex = 94
        Me.NotesButton.Text = "Tutar Hes."
        '
        'AmountInput
        '
        Me.AmountInput.EditValue = "0"
        Me.AmountInput.Location = New System.Drawing.Point(7, 94)
        Me.AmountInput.Name = "CalcEdit2"
        Me.AmountInput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountInput.Properties.Appearance.Options.UseFont = True
        Me.AmountInput.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountInput.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountInput.Properties.Mask.BeepOnError = True
        Me.AmountInput.Properties.Mask.EditMask = "n2"
        Me.AmountInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountInput.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountInput.Size = New System.Drawing.Size(219, 40)
        Me.AmountInput.TabIndex = 0
        '
        'AmountLabel
        '
        Me.AmountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AmountLabel.Location = New System.Drawing.Point(9, 65)
        Me.AmountLabel.Name = "LabelControl12"
        Me.AmountLabel.Size = New System.Drawing.Size(44, 23)
        Me.AmountLabel.TabIndex = 93
        Me.AmountLabel.Text = "Tutar :"
        '
        'PanelButtons
        '
        Me.PanelButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelButtons.Controls.Add(Me.CancelButton)
        Me.PanelButtons.Controls.Add(Me.OkButton)
        Me.PanelButtons.Location = New System.Drawing.Point(3, 366)
        Me.PanelButtons.Name = "PanelControl3"
        Me.PanelButtons.Size = New System.Drawing.Size(527, 69)
        Me.PanelButtons.TabIndex = 6
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.BitmapResource005()
        Me.CancelButton.Location = New System.Drawing.Point(195, 7)
        Me.CancelButton.Name = "SimpleButton12"
        Me.CancelButton.Size = New System.Drawing.Size(184, 57)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Formu Kapat"
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.LoadBitmap095()
        Me.OkButton.Location = New System.Drawing.Point(5, 7)
        Me.OkButton.Name = "SimpleButton10"
        Me.OkButton.Size = New System.Drawing.Size(184, 57)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Tahsil Et"
        '
        'MemoGroup
        '
        Me.MemoGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MemoGroup.CaptionImage = ImageResources.GetBitmap702()
        Me.MemoGroup.Controls.Add(Me.DescriptionMemo)
        Me.MemoGroup.Location = New System.Drawing.Point(3, 199)
        Me.MemoGroup.Name = "GroupControl1"
        Me.MemoGroup.Size = New System.Drawing.Size(527, 161)
        Me.MemoGroup.TabIndex = 7
        Me.MemoGroup.Text = "Açıklama"
        '
        'DescriptionMemo
        '
        Me.DescriptionMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DescriptionMemo.Location = New System.Drawing.Point(2, 24)
        Me.DescriptionMemo.Name = "memo_no"
        Me.DescriptionMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DescriptionMemo.Properties.Appearance.Options.UseFont = True
        Me.DescriptionMemo.Size = New System.Drawing.Size(523, 135)
        Me.DescriptionMemo.TabIndex = 93
        Me.DescriptionMemo.TabStop = False
        '
        'TitlePanel
        '
        Me.TitlePanel.Controls.Add(Me.HintLabel)
        Me.TitlePanel.Controls.Add(Me.ErrorLabel)
        Me.TitlePanel.Location = New System.Drawing.Point(3, 1)
        Me.TitlePanel.Name = "PanelControl1"
        Me.TitlePanel.Size = New System.Drawing.Size(649, 44)
        Me.TitlePanel.TabIndex = 8
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HintLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.HintLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HintLabel.Location = New System.Drawing.Point(5, 12)
        Me.HintLabel.Name = "LabelControl6"
        Me.HintLabel.Size = New System.Drawing.Size(139, 23)
        Me.HintLabel.TabIndex = 108
        Me.HintLabel.Text = "Tutar Hes."
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ErrorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ErrorLabel.Location = New System.Drawing.Point(150, 12)
        Me.ErrorLabel.Name = "SimpleButton11"
        Me.ErrorLabel.Size = New System.Drawing.Size(356, 23)
        Me.ErrorLabel.TabIndex = 106
        Me.ErrorLabel.Text = "Banka Hesabına Yap."
        '
        'EntryEditorForm
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(531, 437)
        Me.Controls.Add(Me.TitlePanel)
        Me.Controls.Add(Me.MemoGroup)
        Me.Controls.Add(Me.PanelButtons)
        Me.Controls.Add(Me.PanelControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "bank_deposit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Hesap Yatırma"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TimeInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateInput.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        CType(Me.MemoGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoGroup.ResumeLayout(False)
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitlePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TitlePanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents AmountInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NotesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitlePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DescriptionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeInput As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateInput As DevExpress.XtraEditors.DateEdit
End Class
