<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitPriceForm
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
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StarLeftLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConversionCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TopCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.MiddlePanel = New DevExpress.XtraEditors.PanelControl()
        Me.BottomPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DivisorSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ValueSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddlePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DivisorSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(61, 72)
        Me.SourceLabel.Name = "LabelControl1"
        Me.SourceLabel.Size = New System.Drawing.Size(110, 13)
        Me.SourceLabel.TabIndex = 41
        Me.SourceLabel.Text = "Alınan Miktar (Adet)"
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(168, 138)
        Me.ApplyButton.Name = "SimpleButton1"
        Me.ApplyButton.Size = New System.Drawing.Size(103, 35)
        Me.ApplyButton.TabIndex = 42
        Me.ApplyButton.Text = "TAMAMLA"
        '
        'ResultLabel
        '
        Me.ResultLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ResultLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ResultLabel.Location = New System.Drawing.Point(177, 112)
        Me.ResultLabel.Name = "LabelControl2"
        Me.ResultLabel.Size = New System.Drawing.Size(9, 19)
        Me.ResultLabel.TabIndex = 43
        Me.ResultLabel.Text = "0"
        '
        'StarLeftLabel
        '
        Me.StarLeftLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StarLeftLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StarLeftLabel.Location = New System.Drawing.Point(99, 12)
        Me.StarLeftLabel.Name = "LabelControl3"
        Me.StarLeftLabel.Size = New System.Drawing.Size(25, 13)
        Me.StarLeftLabel.TabIndex = 44
        Me.StarLeftLabel.Text = "ADET"
        '
        'UnitCaptionLabel
        '
        Me.UnitCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.UnitCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UnitCaptionLabel.Location = New System.Drawing.Point(64, 12)
        Me.UnitCaptionLabel.Name = "LabelControl4"
        Me.UnitCaptionLabel.Size = New System.Drawing.Size(29, 13)
        Me.UnitCaptionLabel.TabIndex = 45
        Me.UnitCaptionLabel.Text = "GRAM"
        '
        'ConversionCaptionLabel
        '
        Me.ConversionCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ConversionCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ConversionCaptionLabel.Location = New System.Drawing.Point(59, 117)
        Me.ConversionCaptionLabel.Name = "LabelControl5"
        Me.ConversionCaptionLabel.Size = New System.Drawing.Size(112, 13)
        Me.ConversionCaptionLabel.TabIndex = 46
        Me.ConversionCaptionLabel.Text = "BİRİM KONVERSİYON"
        '
        'TopCaptionLabel
        '
        Me.TopCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TopCaptionLabel.Location = New System.Drawing.Point(61, 38)
        Me.TopCaptionLabel.Name = "LabelControl6"
        Me.TopCaptionLabel.Size = New System.Drawing.Size(93, 13)
        Me.TopCaptionLabel.TabIndex = 551
        Me.TopCaptionLabel.Text = "Alınan Miktar (Gram)"
        '
        'ValueSpin
        '
        Me.ValueSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ValueSpin.Location = New System.Drawing.Point(186, 33)
        Me.ValueSpin.Name = "SpinEdit1"
        Me.ValueSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.ValueSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValueSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ValueSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        CType(Me.ValueSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.BeepOnError = True
        CType(Me.ValueSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n3"
        CType(Me.ValueSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        CType(Me.ValueSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(Me.ValueSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).ValidateOnEnterKey = True
        Me.ValueSpin.Size = New System.Drawing.Size(76, 20)
        Me.ValueSpin.TabIndex = 550
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.Black
        Me.TopPanel.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.TopPanel.Appearance.BorderColor = System.Drawing.Color.Black
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.Appearance.Options.UseBorderColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TopPanel.Location = New System.Drawing.Point(168, 59)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "PanelControl1"
        Me.TopPanel.Size = New System.Drawing.Size(100, 2)
        Me.TopPanel.TabIndex = 552
        '
        'MiddlePanel
        '
        Me.MiddlePanel.Appearance.BackColor = System.Drawing.Color.Black
        Me.MiddlePanel.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.MiddlePanel.Appearance.BorderColor = System.Drawing.Color.Black
        Me.MiddlePanel.Appearance.Options.UseBackColor = True
        Me.MiddlePanel.Appearance.Options.UseBorderColor = True
        Me.MiddlePanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.MiddlePanel.Location = New System.Drawing.Point(168, 99)
        Me.MiddlePanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.MiddlePanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MiddlePanel.Name = "PanelControl2"
        Me.MiddlePanel.Size = New System.Drawing.Size(100, 2)
        Me.MiddlePanel.TabIndex = 47
        '
        'BottomPanel
        '
        Me.BottomPanel.Appearance.BackColor = System.Drawing.Color.Black
        Me.BottomPanel.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.BottomPanel.Appearance.BorderColor = System.Drawing.Color.Black
        Me.BottomPanel.Appearance.Options.UseBackColor = True
        Me.BottomPanel.Appearance.Options.UseBorderColor = True
        Me.BottomPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BottomPanel.Location = New System.Drawing.Point(168, 104)
        Me.BottomPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BottomPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BottomPanel.Name = "PanelControl3"
        Me.BottomPanel.Size = New System.Drawing.Size(100, 2)
        Me.BottomPanel.TabIndex = 553
        '
        'DivisorSpin
        '
        Me.DivisorSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DivisorSpin.Location = New System.Drawing.Point(186, 69)
        Me.DivisorSpin.Name = "SpinEdit2"
        Me.DivisorSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.DivisorSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DivisorSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DivisorSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        CType(Me.DivisorSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.BeepOnError = True
        CType(Me.DivisorSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n3"
        CType(Me.DivisorSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        CType(Me.DivisorSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(Me.DivisorSpin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).ValidateOnEnterKey = True
        Me.DivisorSpin.Size = New System.Drawing.Size(76, 20)
        Me.DivisorSpin.TabIndex = 549
        '
        'CancelButton
        '
        Me.CancelButton.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(59, 138)
        Me.CancelButton.Name = "SimpleButton2"
        Me.CancelButton.Size = New System.Drawing.Size(103, 35)
        Me.CancelButton.TabIndex = 554
        Me.CancelButton.Text = "İPTAL"
        '
        'UnitPriceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 185)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.MiddlePanel)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.TopCaptionLabel)
        Me.Controls.Add(Me.ConversionCaptionLabel)
        Me.Controls.Add(Me.UnitCaptionLabel)
        Me.Controls.Add(Me.StarLeftLabel)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.SourceLabel)
        Me.Controls.Add(Me.ValueSpin)
        Me.Controls.Add(Me.DivisorSpin)
        Me.MaximizeBox = False
        Me.Name = "UnitPriceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALINAN MALZEME MİKTARI (STOK KONTROL)"
        CType(Me.ValueSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddlePanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DivisorSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StarLeftLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConversionCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TopCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MiddlePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DivisorSpin As DevExpress.XtraEditors.SpinEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
End Class
