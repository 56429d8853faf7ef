<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasteButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PasteButton)
        Me.GroupControl1.Controls.Add(Me.DescriptionEdit)
        Me.GroupControl1.Controls.Add(Me.DescriptionLabel)
        Me.GroupControl1.Controls.Add(Me.CodeEdit)
        Me.GroupControl1.Controls.Add(Me.CodeLabel)
        Me.GroupControl1.Controls.Add(Me.NameEdit)
        Me.GroupControl1.Controls.Add(Me.NameLabel)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(395, 125)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Var Olan Subeye Alt Sube Ekle"
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(74, 87)
        Me.DescriptionEdit.Name = "TextEdit1"
        Me.DescriptionEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DescriptionEdit.Properties.MaxLength = 150
        Me.DescriptionEdit.Size = New System.Drawing.Size(312, 20)
        Me.DescriptionEdit.TabIndex = 5
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DescriptionLabel.Location = New System.Drawing.Point(9, 90)
        Me.DescriptionLabel.Name = "LabelControl1"
        Me.DescriptionLabel.Size = New System.Drawing.Size(32, 13)
        Me.DescriptionLabel.TabIndex = 303
        Me.DescriptionLabel.Text = "Aciklama"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(74, 35)
        Me.CodeEdit.Name = "TextEdit2"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Mask.EditMask = "0\d\d"
        Me.CodeEdit.Properties.Mask.SaveLiteral = False
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaxLength = 3
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(47, 20)
        Me.CodeEdit.TabIndex = 1
        Me.CodeEdit.TabStop = False
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CodeLabel.Location = New System.Drawing.Point(9, 38)
        Me.CodeLabel.Name = "LabelControl2"
        Me.CodeLabel.Size = New System.Drawing.Size(39, 13)
        Me.CodeLabel.TabIndex = 301
        Me.CodeLabel.Text = "Alt Sube"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(74, 61)
        Me.NameEdit.Name = "TextEdit4"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.MaxLength = 50
        Me.NameEdit.Size = New System.Drawing.Size(312, 20)
        Me.NameEdit.TabIndex = 3
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(9, 64)
        Me.NameLabel.Name = "LabelControl4"
        Me.NameLabel.Size = New System.Drawing.Size(52, 13)
        Me.NameLabel.TabIndex = 299
        Me.NameLabel.Text = "Sube Kodu"
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.GetBitmap303()
        Me.SaveButton.Location = New System.Drawing.Point(301, 143)
        Me.SaveButton.Name = "SimpleButton2"
        Me.SaveButton.Size = New System.Drawing.Size(97, 26)
        Me.SaveButton.TabIndex = 300
        Me.SaveButton.Text = "TAMAM"
        '
        'PasteButton
        '
        Me.PasteButton.Location = New System.Drawing.Point(127, 36)
        Me.PasteButton.Name = "SimpleButton1"
        Me.PasteButton.Size = New System.Drawing.Size(23, 19)
        ToolTipTitleItem1.Text = "Notasyon"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Eger Bayiliginiz yok ise Kisaltmadan Sadece 000 Giriniz."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.PasteButton.SuperTip = SuperToolTip1
        Me.PasteButton.TabIndex = 304
        Me.PasteButton.Text = "•••"
        '
        'RecordEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 179)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.Name = "RecordEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alt Sube Koduma Evet/Hayır"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasteButton As DevExpress.XtraEditors.SimpleButton
End Class
