<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StyleEditorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StyleEditorForm))
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ForeColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.ForeColorLabel = New System.Windows.Forms.Label()
        Me.BackColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.BackColorLabel = New System.Windows.Forms.Label()
        Me.BackColor2Edit = New DevExpress.XtraEditors.ColorEdit()
        Me.BackColor2Label = New System.Windows.Forms.Label()
        Me.BoldCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FontSizeSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.FontSizeLabel = New System.Windows.Forms.Label()
        Me.SizeSeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WidthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WidthSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.HeightSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PreviewTextLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DiscardButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NormalizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ImageFileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImageLocationLabel = New System.Windows.Forms.Label()
        Me.ImageLocationLookUp = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ForeColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColor2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BoldCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FontSizeSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WidthSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeightSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PreviewGroup.SuspendLayout()
        CType(Me.ImageFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageLocationLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ForeColorEdit)
        Me.OptionsGroup.Controls.Add(Me.ForeColorLabel)
        Me.OptionsGroup.Controls.Add(Me.BackColorEdit)
        Me.OptionsGroup.Controls.Add(Me.BackColorLabel)
        Me.OptionsGroup.Controls.Add(Me.BackColor2Edit)
        Me.OptionsGroup.Controls.Add(Me.BackColor2Label)
        Me.OptionsGroup.Controls.Add(Me.BoldCheck)
        Me.OptionsGroup.Controls.Add(Me.FontSizeSpin)
        Me.OptionsGroup.Controls.Add(Me.FontSizeLabel)
        Me.OptionsGroup.Controls.Add(Me.SizeSeparatorLabel)
        Me.OptionsGroup.Controls.Add(Me.WidthLabel)
        Me.OptionsGroup.Controls.Add(Me.WidthSpin)
        Me.OptionsGroup.Controls.Add(Me.HeightSpin)
        Me.OptionsGroup.Location = New System.Drawing.Point(204, 12)
        Me.OptionsGroup.Name = "GroupControl1"
        Me.OptionsGroup.Size = New System.Drawing.Size(274, 173)
        Me.OptionsGroup.TabIndex = 286
        Me.OptionsGroup.Text = "Čało celəxani"
        '
        'ForeColorEdit
        '
        Me.ForeColorEdit.EditValue = System.Drawing.Color.Transparent
        Me.ForeColorEdit.Location = New System.Drawing.Point(142, 90)
        Me.ForeColorEdit.Name = "ColorEdit2"
        Me.ForeColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ForeColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForeColorEdit.Size = New System.Drawing.Size(113, 18)
        Me.ForeColorEdit.TabIndex = 294
        '
        'ForeColorLabel
        '
        Me.ForeColorLabel.AutoSize = True
        Me.ForeColorLabel.Location = New System.Drawing.Point(17, 92)
        Me.ForeColorLabel.Name = "Label1"
        Me.ForeColorLabel.Size = New System.Drawing.Size(119, 13)
        Me.ForeColorLabel.TabIndex = 295
        Me.ForeColorLabel.Text = "Čało celəxani (səvu):"
        '
        'BackColorEdit
        '
        Me.BackColorEdit.EditValue = System.Drawing.Color.Transparent
        Me.BackColorEdit.Location = New System.Drawing.Point(115, 138)
        Me.BackColorEdit.Name = "ColorEdit3"
        Me.BackColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BackColorEdit.Size = New System.Drawing.Size(140, 18)
        Me.BackColorEdit.TabIndex = 292
        '
        'BackColorLabel
        '
        Me.BackColorLabel.AutoSize = True
        Me.BackColorLabel.Location = New System.Drawing.Point(15, 140)
        Me.BackColorLabel.Name = "Label2"
        Me.BackColorLabel.Size = New System.Drawing.Size(94, 13)
        Me.BackColorLabel.TabIndex = 293
        Me.BackColorLabel.Text = "Çalğı rəngi (səvu):"
        '
        'BackColor2Edit
        '
        Me.BackColor2Edit.EditValue = System.Drawing.Color.Transparent
        Me.BackColor2Edit.Location = New System.Drawing.Point(115, 114)
        Me.BackColor2Edit.Name = "ColorEdit4"
        Me.BackColor2Edit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackColor2Edit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BackColor2Edit.Size = New System.Drawing.Size(140, 18)
        Me.BackColor2Edit.TabIndex = 290
        '
        'BackColor2Label
        '
        Me.BackColor2Label.AutoSize = True
        Me.BackColor2Label.Location = New System.Drawing.Point(15, 116)
        Me.BackColor2Label.Name = "Label3"
        Me.BackColor2Label.Size = New System.Drawing.Size(94, 13)
        Me.BackColor2Label.TabIndex = 291
        Me.BackColor2Label.Text = "Çalğı rəngi (üstə):"
        '
        'BoldCheck
        '
        Me.BoldCheck.Location = New System.Drawing.Point(18, 35)
        Me.BoldCheck.Name = "CheckEdit1"
        Me.BoldCheck.Properties.Caption = "Qalın"
        Me.BoldCheck.Size = New System.Drawing.Size(57, 19)
        Me.BoldCheck.TabIndex = 288
        '
        'FontSizeSpin
        '
        Me.FontSizeSpin.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.FontSizeSpin.Location = New System.Drawing.Point(211, 64)
        Me.FontSizeSpin.Name = "SpinEdit1"
        Me.FontSizeSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FontSizeSpin.Properties.Mask.EditMask = "6"
        Me.FontSizeSpin.Size = New System.Drawing.Size(44, 20)
        Me.FontSizeSpin.TabIndex = 282
        '
        'FontSizeLabel
        '
        Me.FontSizeLabel.AutoSize = True
        Me.FontSizeLabel.Location = New System.Drawing.Point(17, 67)
        Me.FontSizeLabel.Name = "Label4"
        Me.FontSizeLabel.Size = New System.Drawing.Size(128, 13)
        Me.FontSizeLabel.TabIndex = 281
        Me.FontSizeLabel.Text = "Çalğı qalənləyi (px):"
        '
        'SizeSeparatorLabel
        '
        Me.SizeSeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SizeSeparatorLabel.Location = New System.Drawing.Point(178, 37)
        Me.SizeSeparatorLabel.Name = "LabelControl3"
        Me.SizeSeparatorLabel.Size = New System.Drawing.Size(27, 13)
        Me.SizeSeparatorLabel.TabIndex = 89
        Me.SizeSeparatorLabel.Text = "Hündür"
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WidthLabel.Location = New System.Drawing.Point(83, 37)
        Me.WidthLabel.Name = "LabelControl5"
        Me.WidthLabel.Size = New System.Drawing.Size(35, 13)
        Me.WidthLabel.TabIndex = 87
        Me.WidthLabel.Text = "Çalğı eni"
        '
        'WidthSpin
        '
        Me.WidthSpin.EditValue = New Decimal(New Integer() {80, 0, 0, 0})
        Me.WidthSpin.Location = New System.Drawing.Point(124, 34)
        Me.WidthSpin.Name = "SpinEdit3"
        Me.WidthSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.WidthSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WidthSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.WidthSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.WidthSpin.Properties.Mask.EditMask = "6"
        Me.WidthSpin.Size = New System.Drawing.Size(40, 20)
        Me.WidthSpin.TabIndex = 88
        '
        'HeightSpin
        '
        Me.HeightSpin.EditValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.HeightSpin.Location = New System.Drawing.Point(211, 34)
        Me.HeightSpin.Name = "SpinEdit4"
        Me.HeightSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.HeightSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.HeightSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.HeightSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.HeightSpin.Properties.Mask.EditMask = "6"
        Me.HeightSpin.Size = New System.Drawing.Size(44, 20)
        Me.HeightSpin.TabIndex = 90
        '
        'PreviewButton
        '
        Me.PreviewButton.Appearance.Options.UseTextOptions = True
        Me.PreviewButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PreviewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PreviewButton.Location = New System.Drawing.Point(10, 24)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(80, 60)
        Me.PreviewButton.TabIndex = 287
        Me.PreviewButton.Text = "SimpleButton1"
        '
        'PreviewTextEdit
        '
        Me.PreviewTextEdit.EditValue = "Çalğı lahiyəsi"
        Me.PreviewTextEdit.Location = New System.Drawing.Point(12, 31)
        Me.PreviewTextEdit.Name = "TextEdit2"
        Me.PreviewTextEdit.Size = New System.Drawing.Size(186, 20)
        Me.PreviewTextEdit.TabIndex = 288
        '
        'PreviewTextLabel
        '
        Me.PreviewTextLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PreviewTextLabel.Location = New System.Drawing.Point(12, 12)
        Me.PreviewTextLabel.Name = "LabelControl6"
        Me.PreviewTextLabel.Size = New System.Drawing.Size(39, 13)
        Me.PreviewTextLabel.TabIndex = 289
        Me.PreviewTextLabel.Text = "Fırfırlar"
        '
        'PreviewGroup
        '
        Me.PreviewGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreviewGroup.Controls.Add(Me.PreviewButton)
        Me.PreviewGroup.Location = New System.Drawing.Point(12, 245)
        Me.PreviewGroup.Name = "GroupControl2"
        Me.PreviewGroup.Size = New System.Drawing.Size(695, 238)
        Me.PreviewGroup.TabIndex = 290
        Me.PreviewGroup.Text = "Fırfır"
        '
        'OkButton
        '
        Me.OkButton.Appearance.Options.UseTextOptions = True
        Me.OkButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.OkButton.Image = CType(ImageResources.GetBitmap1143(), System.Drawing.Image)
        Me.OkButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(494, 70)
        Me.OkButton.Name = "SimpleButton4"
        Me.OkButton.Size = New System.Drawing.Size(122, 50)
        Me.OkButton.TabIndex = 291
        Me.OkButton.Text = "İmtina et"
        '
        'DiscardButton
        '
        Me.DiscardButton.Appearance.Options.UseTextOptions = True
        Me.DiscardButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DiscardButton.Image = CType(ImageResources.BitmapResource005(), System.Drawing.Image)
        Me.DiscardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DiscardButton.Location = New System.Drawing.Point(494, 126)
        Me.DiscardButton.Name = "SimpleButton2"
        Me.DiscardButton.Size = New System.Drawing.Size(122, 50)
        Me.DiscardButton.TabIndex = 292
        Me.DiscardButton.Text = "Tətbiq et"
        '
        'NormalizeButton
        '
        Me.NormalizeButton.Location = New System.Drawing.Point(616, 191)
        Me.NormalizeButton.Name = "SpinEdit2"
        Me.NormalizeButton.Size = New System.Drawing.Size(23, 19)
        Me.NormalizeButton.TabIndex = 295
        Me.NormalizeButton.Text = "SpinEdit2"
        '
        'ImageFileEdit
        '
        Me.ImageFileEdit.Location = New System.Drawing.Point(204, 191)
        Me.ImageFileEdit.Name = "SpinEdit5"
        Me.ImageFileEdit.Size = New System.Drawing.Size(412, 20)
        Me.ImageFileEdit.TabIndex = 293
        '
        'ImageFileLabel
        '
        Me.ImageFileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ImageFileLabel.Location = New System.Drawing.Point(137, 194)
        Me.ImageFileLabel.Name = "TextEdit1"
        Me.ImageFileLabel.Size = New System.Drawing.Size(42, 13)
        Me.ImageFileLabel.TabIndex = 294
        Me.ImageFileLabel.Text = "Fırfırlar"
        '
        'ImageLocationLabel
        '
        Me.ImageLocationLabel.AutoSize = True
        Me.ImageLocationLabel.Location = New System.Drawing.Point(107, 220)
        Me.ImageLocationLabel.Name = "LabelControl4"
        Me.ImageLocationLabel.Size = New System.Drawing.Size(91, 13)
        Me.ImageLocationLabel.TabIndex = 297
        Me.ImageLocationLabel.Text = "Lahiyə görünməsi:"
        '
        'ImageLocationLookUp
        '
        Me.ImageLocationLookUp.Location = New System.Drawing.Point(204, 217)
        Me.ImageLocationLookUp.Name = "Label20"
        Me.ImageLocationLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageLocationLookUp.Properties.NullText = String.Empty
        Me.ImageLocationLookUp.Size = New System.Drawing.Size(145, 20)
        Me.ImageLocationLookUp.TabIndex = 296
        '
        'StyleEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 495)
        Me.Controls.Add(Me.ImageLocationLabel)
        Me.Controls.Add(Me.ImageLocationLookUp)
        Me.Controls.Add(Me.NormalizeButton)
        Me.Controls.Add(Me.ImageFileEdit)
        Me.Controls.Add(Me.ImageFileLabel)
        Me.Controls.Add(Me.DiscardButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.PreviewGroup)
        Me.Controls.Add(Me.PreviewTextLabel)
        Me.Controls.Add(Me.PreviewTextEdit)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StyleEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fırfır and Çalğı Appearance Designer"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ForeColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColor2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BoldCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FontSizeSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WidthSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeightSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PreviewGroup.ResumeLayout(False)
        CType(Me.ImageFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageLocationLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ForeColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ForeColorLabel As System.Windows.Forms.Label
    Friend WithEvents BackColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents BackColorLabel As System.Windows.Forms.Label
    Friend WithEvents BackColor2Edit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents BackColor2Label As System.Windows.Forms.Label
    Friend WithEvents BoldCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FontSizeSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FontSizeLabel As System.Windows.Forms.Label
    Friend WithEvents SizeSeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WidthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PreviewTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DiscardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WidthSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents HeightSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents NormalizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ImageFileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageLocationLabel As System.Windows.Forms.Label
    Friend WithEvents ImageLocationLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
