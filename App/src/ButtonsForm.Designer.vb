<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ButtonsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form fájret felülíró dispose a komponens lista takarításához.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Visual Studio ezt a kódot igényli
    Private components As System.ComponentModel.IContainer

    'Megjegyzés: a módosításhoz a Windows Form-tervező segítségével járjon el.  
    'Ne szerkessze a kódszerkesztő segítségével.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'FirstButton
        '
        Me.FirstButton.Location = New System.Drawing.Point(150, 136)
        Me.FirstButton.Name = "SimpleButton1"
        Me.FirstButton.Size = New System.Drawing.Size(74, 27)
        Me.FirstButton.TabIndex = 0
        Me.FirstButton.Text = "SimpleButton1"
        '
        'SecondButton
        '
        Me.SecondButton.Location = New System.Drawing.Point(150, 103)
        Me.SecondButton.Name = "SimpleButton2"
        Me.SecondButton.Size = New System.Drawing.Size(74, 27)
        Me.SecondButton.TabIndex = 1
        Me.SecondButton.Text = "SimpleButton2"
        '
        'ThirdButton
        '
        Me.ThirdButton.Location = New System.Drawing.Point(150, 169)
        Me.ThirdButton.Name = "SimpleButton3"
        Me.ThirdButton.Size = New System.Drawing.Size(74, 27)
        Me.ThirdButton.TabIndex = 2
        Me.ThirdButton.Text = "SimpleButton3"
        '
        'ButtonsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.ThirdButton)
        Me.Controls.Add(Me.SecondButton)
        Me.Controls.Add(Me.FirstButton)
        Me.Name = "u"
        Me.Text = "u"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
End Class
