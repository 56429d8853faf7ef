<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportProgressForm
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
        Me.btnStart = New DevExpress.XtraEditors.SimpleButton()
        Me.lookUpMarketPlaces = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.tbAldığımız = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.chKapat = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.lookUpMarketPlaces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAldığımız.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chKapat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.ImageOptions.Image = ImageResources.GetBitmap602()
        Me.btnStart.Location = New System.Drawing.Point(294, 68)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(146, 42)
        Me.btnStart.TabIndex = 322
        Me.btnStart.Text = "   Başlat"
        '
        'lookUpMarketPlaces
        '
        Me.lookUpMarketPlaces.Location = New System.Drawing.Point(135, 35)
        Me.lookUpMarketPlaces.Name = "lookUpMarketPlaces"
        Me.lookUpMarketPlaces.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookUpMarketPlaces.Properties.DropDownRows = 10
        Me.lookUpMarketPlaces.Properties.NullText = String.Empty
        Me.lookUpMarketPlaces.Size = New System.Drawing.Size(305, 20)
        Me.lookUpMarketPlaces.TabIndex = 324
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl9.TabIndex = 323
        Me.LabelControl9.Text = "Pazar Yeri Firma "
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.ProgressBarControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 116)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(438, 74)
        Me.GroupControl2.TabIndex = 325
        Me.GroupControl2.Text = "İlerleme Durumu"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(10, 25)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl8.TabIndex = 512
        Me.LabelControl8.Text = "    0/0"
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl1.Location = New System.Drawing.Point(9, 44)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.PercentView = False
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Properties.Step = 1
        Me.ProgressBarControl1.Size = New System.Drawing.Size(424, 25)
        Me.ProgressBarControl1.TabIndex = 115
        '
        'tbAldığımız
        '
        Me.tbAldığımız.Location = New System.Drawing.Point(135, 7)
        Me.tbAldığımız.Name = "tbAldığımız"
        Me.tbAldığımız.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.tbAldığımız.Properties.Appearance.Options.UseFont = True
        Me.tbAldığımız.Properties.ReadOnly = True
        Me.tbAldığımız.Size = New System.Drawing.Size(103, 22)
        Me.tbAldığımız.TabIndex = 326
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(12, 10)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl14.TabIndex = 327
        Me.LabelControl14.Text = "Güncellik"
        '
        'chKapat
        '
        Me.chKapat.EditValue = True
        Me.chKapat.Location = New System.Drawing.Point(261, 9)
        Me.chKapat.Name = "chKapat"
        Me.chKapat.Properties.Caption = "Tamamlanınca Pencereyi Kapat"
        Me.chKapat.Size = New System.Drawing.Size(175, 20)
        Me.chKapat.TabIndex = 328
        '
        'ImportProgressForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 191)
        Me.Controls.Add(Me.chKapat)
        Me.Controls.Add(Me.tbAldığımız)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.lookUpMarketPlaces)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.btnStart)
        Me.MaximizeBox = False
        Me.Name = "ImportProgressForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ürün Kodları"
        CType(Me.lookUpMarketPlaces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbAldığımız.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chKapat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lookUpMarketPlaces As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbAldığımız As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chKapat As DevExpress.XtraEditors.CheckEdit
End Class
