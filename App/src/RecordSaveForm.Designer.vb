<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordSaveForm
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnYes = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOpenCollection = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintDeviceTest = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkOpenCollection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintDeviceTest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CheckEdit1)
        Me.GroupControl1.Controls.Add(Me.chkPrintDeviceTest)
        Me.GroupControl1.Controls.Add(Me.chkOpenCollection)
        Me.GroupControl1.Location = New System.Drawing.Point(2, 1)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(252, 122)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Aygıt Aksamları Montajı Açıklamalı Onay Panelidir"
        '
        'btnYes
        '
        Me.btnYes.Image = ImageResources.GetBitmap0992()
        Me.btnYes.Location = New System.Drawing.Point(140, 129)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(114, 28)
        Me.btnYes.TabIndex = 1
        Me.btnYes.Text = "Tamam"
        '
        'chkOpenCollection
        '
        Me.chkOpenCollection.EditValue = True
        Me.chkOpenCollection.Location = New System.Drawing.Point(23, 62)
        Me.chkOpenCollection.Name = "chkOpenCollection"
        Me.chkOpenCollection.Properties.Caption = "Tahsilat Aç"
        Me.chkOpenCollection.Size = New System.Drawing.Size(93, 19)
        Me.chkOpenCollection.TabIndex = 0
        '
        'chkPrintDeviceTest
        '
        Me.chkPrintDeviceTest.EditValue = True
        Me.chkPrintDeviceTest.Location = New System.Drawing.Point(23, 87)
        Me.chkPrintDeviceTest.Name = "chkPrintDeviceTest"
        Me.chkPrintDeviceTest.Properties.Caption = "Aygıt Testi Yazdırılsın"
        Me.chkPrintDeviceTest.Size = New System.Drawing.Size(144, 19)
        Me.chkPrintDeviceTest.TabIndex = 1
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(23, 37)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Açıklama Yazdırılsın"
        Me.CheckEdit1.Size = New System.Drawing.Size(93, 19)
        Me.CheckEdit1.TabIndex = 2
        '
        'RecordSaveForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 162)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.Name = "RecordSaveForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Onay Verin..."
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkOpenCollection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintDeviceTest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnYes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOpenCollection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintDeviceTest As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
End Class
