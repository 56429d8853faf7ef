Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BatchProgressForm
    Inherits XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RunButton
        '
        Me.RunButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunButton.Image = ImageResources.GetBitmap99()
        Me.RunButton.Location = New System.Drawing.Point(356, 12)
        Me.RunButton.Name = "btntamam"
        Me.RunButton.Size = New System.Drawing.Size(146, 34)
        Me.RunButton.TabIndex = 139
        Me.RunButton.Text = "Belge Yükleme İşlemini Onayla"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressGroup.Controls.Add(Me.ProgressCountEdit)
        Me.ProgressGroup.Controls.Add(Me.CountLabel)
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(7, 61)
        Me.ProgressGroup.Name = "GroupControl1"
        Me.ProgressGroup.Size = New System.Drawing.Size(495, 84)
        Me.ProgressGroup.TabIndex = 140
        Me.ProgressGroup.Text = "Fatura Belgeleri Yükleniyor..."
        '
        'ProgressCountEdit
        '
        Me.ProgressCountEdit.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ProgressCountEdit.EditValue = "0"
        Me.ProgressCountEdit.Location = New System.Drawing.Point(439, 26)
        Me.ProgressCountEdit.Name = "palette"
        Me.ProgressCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ProgressCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ProgressCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ProgressCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ProgressCountEdit.Properties.Mask.EditMask = "n0"
        Me.ProgressCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ProgressCountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ProgressCountEdit.Properties.ReadOnly = True
        Me.ProgressCountEdit.Properties.ValidateOnEnterKey = True
        Me.ProgressCountEdit.Size = New System.Drawing.Size(51, 20)
        Me.ProgressCountEdit.TabIndex = 511
        '
        'CountLabel
        '
        Me.CountLabel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.CountLabel.Location = New System.Drawing.Point(391, 29)
        Me.CountLabel.Name = "LabelControl15"
        Me.CountLabel.Size = New System.Drawing.Size(42, 13)
        Me.CountLabel.TabIndex = 116
        Me.CountLabel.Text = "Sayı (0) :"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(8, 52)
        Me.ProgressBar.Name = "p"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(482, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'BatchProgressForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 153)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.ProgressGroup)
        Me.MaximizeBox = False
        Me.Name = "mAracGirisFatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ara Depo Fatura Girişleri"
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        Me.ProgressGroup.PerformLayout()
        CType(Me.ProgressCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
