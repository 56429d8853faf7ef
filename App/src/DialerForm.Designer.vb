<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialerForm
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Me.btnStart = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton()
        Me.lblnfo_1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblnfo_2 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnStart.Appearance.Options.UseFont = True
        Me.btnStart.Location = New System.Drawing.Point(428, 12)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(121, 29)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "بدء الاتصال"
        '
        'btnStop
        '
        Me.btnStop.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnStop.Appearance.Options.UseFont = True
        Me.btnStop.Location = New System.Drawing.Point(428, 56)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(121, 29)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "إنهاء الاتصال"
        '
        'lblnfo_1
        '
        Me.lblnfo_1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblnfo_1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblnfo_1.Location = New System.Drawing.Point(12, 12)
        Me.lblnfo_1.Name = "lblnfo_1"
        Me.lblnfo_1.Size = New System.Drawing.Size(410, 19)
        Me.lblnfo_1.TabIndex = 3
        Me.lblnfo_1.Text = "جاري الاتصال . . . . ."
        '
        'lblnfo_2
        '
        Me.lblnfo_2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblnfo_2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblnfo_2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblnfo_2.Location = New System.Drawing.Point(12, 47)
        Me.lblnfo_2.Name = "lblnfo_2"
        Me.lblnfo_2.Size = New System.Drawing.Size(410, 38)
        Me.lblnfo_2.TabIndex = 4
        Me.lblnfo_2.Text = "---"
        '
        'DialerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 95)
        Me.Controls.Add(Me.lblnfo_2)
        Me.Controls.Add(Me.lblnfo_1)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.MaximizeBox = False
        Me.Name = "DialerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "متصل الان"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblnfo_1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblnfo_2 As DevExpress.XtraEditors.LabelControl
End Class
