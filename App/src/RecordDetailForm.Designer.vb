<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordDetailForm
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.no_jasa = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.nm_jasa = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.KerusakanText = New DevExpress.XtraEditors.MemoEdit()
        Me.TipeDevice = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.gara_Date = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.HargaJasaText = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.no_jasa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_jasa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KerusakanText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipeDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TipeDevice.SuspendLayout()
        CType(Me.gara_Date.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gara_Date.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.HargaJasaText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(8, 66)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 57
        Me.LabelControl1.Text = "no_jasa"
        '
        'no_jasa
        '
        Me.no_jasa.Location = New System.Drawing.Point(69, 64)
        Me.no_jasa.Name = "no_jasa"
        Me.no_jasa.Properties.MaxLength = 50
        Me.no_jasa.Properties.ReadOnly = True
        Me.no_jasa.Size = New System.Drawing.Size(217, 20)
        Me.no_jasa.TabIndex = 58
        '
        'TextEdit9
        '
        Me.TextEdit9.Location = New System.Drawing.Point(69, 44)
        Me.TextEdit9.Name = "harga_jasa"
        Me.TextEdit9.Properties.MaxLength = 20
        Me.TextEdit9.Properties.ReadOnly = True
        Me.TextEdit9.Size = New System.Drawing.Size(161, 20)
        Me.TextEdit9.TabIndex = 56
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(7, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl2.TabIndex = 55
        Me.LabelControl2.Text = "No. Jasa"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(8, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl3.TabIndex = 53
        Me.LabelControl3.Text = "Nama SPK"
        '
        'nm_jasa
        '
        Me.nm_jasa.Location = New System.Drawing.Point(69, 24)
        Me.nm_jasa.Name = "nm_jasa"
        Me.nm_jasa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.nm_jasa.Properties.MaxLength = 50
        Me.nm_jasa.Properties.ReadOnly = True
        Me.nm_jasa.Size = New System.Drawing.Size(217, 20)
        Me.nm_jasa.TabIndex = 54
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseTextOptions = True
        Me.SimpleButton1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Image = ImageResources.LoadBitmap094()
        Me.SimpleButton1.Location = New System.Drawing.Point(409, 214)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(151, 34)
        Me.SimpleButton1.TabIndex = 288
        Me.SimpleButton1.Text = TranslationModule.Translate("&TUTUP")
        '
        'Label10
        '
        Me.Label10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label10.Location = New System.Drawing.Point(7, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 290
        Me.Label10.Text = "KET."
        '
        'KerusakanText
        '
        Me.KerusakanText.Location = New System.Drawing.Point(5, 103)
        Me.KerusakanText.Name = "keterangan"
        Me.KerusakanText.Properties.ReadOnly = True
        Me.KerusakanText.Size = New System.Drawing.Size(281, 92)
        Me.KerusakanText.TabIndex = 289
        '
        'TipeDevice
        '
        Me.TipeDevice.Controls.Add(Me.nm_jasa)
        Me.TipeDevice.Controls.Add(Me.Label10)
        Me.TipeDevice.Controls.Add(Me.LabelControl3)
        Me.TipeDevice.Controls.Add(Me.KerusakanText)
        Me.TipeDevice.Controls.Add(Me.LabelControl2)
        Me.TipeDevice.Controls.Add(Me.TextEdit9)
        Me.TipeDevice.Controls.Add(Me.no_jasa)
        Me.TipeDevice.Controls.Add(Me.LabelControl1)
        Me.TipeDevice.Location = New System.Drawing.Point(3, 5)
        Me.TipeDevice.Name = "TipeDevice"
        Me.TipeDevice.Size = New System.Drawing.Size(300, 203)
        Me.TipeDevice.TabIndex = 291
        Me.TipeDevice.Text = "Data Device"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(41, 145)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl9.TabIndex = 292
        Me.LabelControl9.Text = "Tgl. Batas Pengerjaan"
        '
        'gara_Date
        '
        Me.gara_Date.EditValue = Nothing
        Me.gara_Date.Location = New System.Drawing.Point(161, 142)
        Me.gara_Date.Name = "gara_Date"
        Me.gara_Date.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.gara_Date.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gara_Date.Properties.ShowWeekNumbers = True
        Me.gara_Date.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gara_Date.Size = New System.Drawing.Size(85, 20)
        Me.gara_Date.TabIndex = 293
        Me.gara_Date.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.HargaJasaText)
        Me.GroupControl2.Controls.Add(Me.gara_Date)
        Me.GroupControl2.Location = New System.Drawing.Point(309, 5)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(251, 203)
        Me.GroupControl2.TabIndex = 294
        Me.GroupControl2.Text = "Data Pengerjaan"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(7, 25)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl6.TabIndex = 292
        Me.LabelControl6.Text = "Harga"
        '
        'HargaJasaText
        '
        Me.HargaJasaText.Location = New System.Drawing.Point(5, 44)
        Me.HargaJasaText.Name = "HargaJasaText"
        Me.HargaJasaText.Size = New System.Drawing.Size(241, 92)
        Me.HargaJasaText.TabIndex = 291
        '
        'RecordDetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 250)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.TipeDevice)
        Me.Controls.Add(Me.SimpleButton1)
        Me.MaximizeBox = False
        Me.Name = "RecordDetailForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Tambah Data"
        CType(Me.no_jasa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_jasa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KerusakanText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipeDevice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TipeDevice.ResumeLayout(False)
        Me.TipeDevice.PerformLayout()
        CType(Me.gara_Date.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gara_Date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.HargaJasaText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents no_jasa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nm_jasa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KerusakanText As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TipeDevice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gara_Date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HargaJasaText As DevExpress.XtraEditors.MemoEdit
End Class
