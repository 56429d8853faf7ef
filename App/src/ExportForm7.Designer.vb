<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm7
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
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SecondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoLabel
        '
        Me.InfoLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel.Location = New System.Drawing.Point(3, 54)
        Me.InfoLabel.Name = "pnlOpenFile"
        Me.InfoLabel.Size = New System.Drawing.Size(227, 13)
        Me.InfoLabel.TabIndex = 22
        Me.InfoLabel.Text = "[Kategori İsmini Buraya Yazınız...]"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(52, 9)
        Me.CodeEdit.Name = "txtAddress_Name"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CodeEdit.Properties.MaxLength = 12
        Me.CodeEdit.Properties.NullText = ""
        Me.CodeEdit.Size = New System.Drawing.Size(186, 20)
        Me.CodeEdit.TabIndex = 23
        '
        'PrimaryButton
        '
        Me.PrimaryButton.Image = ImageResources.GetBitmap001()
        Me.PrimaryButton.Location = New System.Drawing.Point(266, 45)
        Me.PrimaryButton.Name = "btnAdd"
        Me.PrimaryButton.Size = New System.Drawing.Size(116, 32)
        Me.PrimaryButton.TabIndex = 88
        Me.PrimaryButton.Text = "Kaydet"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 131)
        Me.ProgressBar.Name = "Pb_Wait"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(379, 25)
        Me.ProgressBar.TabIndex = 117
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Image = ImageResources.GetBitmap001()
        Me.SecondaryButton.Location = New System.Drawing.Point(266, 83)
        Me.SecondaryButton.Name = "btnPickTable_Receive"
        Me.SecondaryButton.Size = New System.Drawing.Size(116, 32)
        Me.SecondaryButton.TabIndex = 118
        Me.SecondaryButton.Text = "Kaydet"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(3, 93)
        Me.WarningLabel.Name = "LabelControl17"
        Me.WarningLabel.Size = New System.Drawing.Size(227, 13)
        Me.WarningLabel.TabIndex = 119
        Me.WarningLabel.Text = "[Tahtası Üzeri Resim veya Açıklama]"
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(244, 10)
        Me.OptionCheck.Name = "cbStatus"
        Me.OptionCheck.Properties.Caption = "Müşteri Aranıyor."
        Me.OptionCheck.Size = New System.Drawing.Size(138, 19)
        Me.OptionCheck.TabIndex = 120
        Me.OptionCheck.ToolTip = "1:100 lük bir hane buluyoruzcunuz. Eve ulaştığında müşteri yok ise bir not bırakı" &
    "yor ve belirtilen tel.numarasına arıyor Karşılıklı anlaşma sağlıyor"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Location = New System.Drawing.Point(3, 12)
        Me.CaptionLabel.Name = "SimpleLabelItem22"
        Me.CaptionLabel.Size = New System.Drawing.Size(43, 13)
        Me.CaptionLabel.TabIndex = 121
        Me.CaptionLabel.Text = "Kategori"
        '
        'ExportForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 164)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.OptionCheck)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.SecondaryButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.PrimaryButton)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.CodeEdit)
        Me.MaximizeBox = False
        Me.Name = "ExportForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kategori Ekleniyor..."
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrimaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SecondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
End Class
