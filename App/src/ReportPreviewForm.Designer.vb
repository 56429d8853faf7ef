<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPreviewForm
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
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportPreviewForm))
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem
        ToolTipTitleItem7 = New DevExpress.Utils.ToolTipTitleItem()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RememberCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(27, 88)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(124, 31)
        Me.PreviewButton.TabIndex = 3
        Me.PreviewButton.Text = "AperƟ"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.HintLabel)
        Me.OptionsGroup.Controls.Add(Me.ValueEdit)
        Me.OptionsGroup.Controls.Add(Me.SimpleButton4)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 12)
        Me.OptionsGroup.Name = "GroupControl1"
        Me.OptionsGroup.Size = New System.Drawing.Size(414, 70)
        Me.OptionsGroup.TabIndex = 14
        Me.OptionsGroup.Text = "Registru de documente"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(15, 25)
        Me.HintLabel.Name = "LabelControl1"
        Me.HintLabel.Size = New System.Drawing.Size(124, 13)
        Me.HintLabel.TabIndex = 269
        Me.HintLabel.Text = "Registrul de documente:"
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(15, 44)
        Me.ValueEdit.Name = "TextEdit1"
        Me.ValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueEdit.Size = New System.Drawing.Size(361, 20)
        Me.ValueEdit.TabIndex = 267
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(376, 44)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton4.TabIndex = 268
        Me.SimpleButton4.Text = "..."
        '
        'ExportCheck
        '
        Me.ExportCheck.Location = New System.Drawing.Point(167, 97)
        Me.ExportCheck.Name = "CheckEdit2"
        Me.ExportCheck.Properties.Caption = "Editează"
        Me.ExportCheck.Size = New System.Drawing.Size(103, 20)
        Me.ExportCheck.TabIndex = 15
        '
        'RememberCheck
        '
        Me.RememberCheck.Location = New System.Drawing.Point(285, 97)
        Me.RememberCheck.Name = "CheckEdit1"
        Me.RememberCheck.Properties.Caption = "NedeƟerminat"
        Me.RememberCheck.Size = New System.Drawing.Size(103, 20)
        ToolTipTitleItem5.Text = "Informaţie"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Opţiunea nedeterminat, afişează toate documentele indiferent de cui."
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip1.Items.Add(ToolTipTitleItem7)
        Me.RememberCheck.SuperTip = SuperToolTip1
        Me.RememberCheck.TabIndex = 16
        '
        'ReportPreviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 128)
        Me.Controls.Add(Me.RememberCheck)
        Me.Controls.Add(Me.ExportCheck)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.IconOptions.Icon = CType(resources.GetObject("ReportPreviewForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportPreviewForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Raport pentru facturi"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RememberCheck As DevExpress.XtraEditors.CheckEdit
End Class
