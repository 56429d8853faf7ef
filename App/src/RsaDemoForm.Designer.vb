<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RsaDemoForm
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
        Me.GenerateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GeneratedValueBox = New DevExpress.XtraEditors.TextEdit()
        Me.PlainTextMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CipherTextMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.DecryptedTextMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.PrivateKeyMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.EncryptButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DecryptButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportKeysButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PlainTextLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CipherTextLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SavePublicKeyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SavePrivateKeyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VerifyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SignButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadDataButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TableNameBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OpenTableButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TableNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NumericBox = New DevExpress.XtraEditors.TextEdit()
        CType(Me.GeneratedValueBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlainTextMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CipherTextMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DecryptedTextMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrivateKeyMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GenerateButton
        '
        Me.GenerateButton.Location = New System.Drawing.Point(381, 352)
        Me.GenerateButton.Name = "SimpleButton6"
        Me.GenerateButton.Size = New System.Drawing.Size(98, 35)
        Me.GenerateButton.TabIndex = 0
        Me.GenerateButton.Text = "SimpleButton6"
        '
        'GeneratedValueBox
        '
        Me.GeneratedValueBox.Location = New System.Drawing.Point(132, 393)
        Me.GeneratedValueBox.Name = "TextEdit1"
        Me.GeneratedValueBox.Size = New System.Drawing.Size(347, 20)
        Me.GeneratedValueBox.TabIndex = 1
        '
        'PlainTextMemo
        '
        Me.PlainTextMemo.Location = New System.Drawing.Point(23, 60)
        Me.PlainTextMemo.Name = "MemoEdit1"
        Me.PlainTextMemo.Size = New System.Drawing.Size(304, 100)
        Me.PlainTextMemo.TabIndex = 2
        '
        'CipherTextMemo
        '
        Me.CipherTextMemo.Location = New System.Drawing.Point(351, 60)
        Me.CipherTextMemo.Name = "MemoEdit2"
        Me.CipherTextMemo.Size = New System.Drawing.Size(304, 100)
        Me.CipherTextMemo.TabIndex = 3
        '
        'DecryptedTextMemo
        '
        Me.DecryptedTextMemo.Location = New System.Drawing.Point(23, 175)
        Me.DecryptedTextMemo.Name = "MemoEdit3"
        Me.DecryptedTextMemo.Size = New System.Drawing.Size(304, 100)
        Me.DecryptedTextMemo.TabIndex = 4
        '
        'PrivateKeyMemo
        '
        Me.PrivateKeyMemo.Location = New System.Drawing.Point(351, 175)
        Me.PrivateKeyMemo.Name = "MemoEdit4"
        Me.PrivateKeyMemo.Size = New System.Drawing.Size(304, 100)
        Me.PrivateKeyMemo.TabIndex = 5
        '
        'EncryptButton
        '
        Me.EncryptButton.Location = New System.Drawing.Point(289, 293)
        Me.EncryptButton.Name = "SimpleButton1"
        Me.EncryptButton.Size = New System.Drawing.Size(98, 35)
        Me.EncryptButton.TabIndex = 6
        Me.EncryptButton.Text = "SimpleButton1"
        '
        'DecryptButton
        '
        Me.DecryptButton.Location = New System.Drawing.Point(393, 294)
        Me.DecryptButton.Name = "SimpleButton2"
        Me.DecryptButton.Size = New System.Drawing.Size(98, 35)
        Me.DecryptButton.TabIndex = 7
        Me.DecryptButton.Text = "SimpleButton2"
        '
        'ExportKeysButton
        '
        Me.ExportKeysButton.Location = New System.Drawing.Point(497, 294)
        Me.ExportKeysButton.Name = "SimpleButton3"
        Me.ExportKeysButton.Size = New System.Drawing.Size(98, 35)
        Me.ExportKeysButton.TabIndex = 8
        Me.ExportKeysButton.Text = "SimpleButton3"
        '
        'PlainTextLabel
        '
        Me.PlainTextLabel.Location = New System.Drawing.Point(23, 41)
        Me.PlainTextLabel.Name = "LabelControl1"
        Me.PlainTextLabel.Size = New System.Drawing.Size(71, 13)
        Me.PlainTextLabel.TabIndex = 9
        Me.PlainTextLabel.Text = "LabelControl1"
        '
        'CipherTextLabel
        '
        Me.CipherTextLabel.Location = New System.Drawing.Point(351, 41)
        Me.CipherTextLabel.Name = "LabelControl3"
        Me.CipherTextLabel.Size = New System.Drawing.Size(68, 13)
        Me.CipherTextLabel.TabIndex = 10
        Me.CipherTextLabel.Text = "LabelControl3"
        '
        'SavePublicKeyButton
        '
        Me.SavePublicKeyButton.Location = New System.Drawing.Point(23, 293)
        Me.SavePublicKeyButton.Name = "SimpleButton7"
        Me.SavePublicKeyButton.Size = New System.Drawing.Size(98, 35)
        Me.SavePublicKeyButton.TabIndex = 11
        Me.SavePublicKeyButton.Text = "SimpleButton7"
        '
        'SavePrivateKeyButton
        '
        Me.SavePrivateKeyButton.Location = New System.Drawing.Point(23, 334)
        Me.SavePrivateKeyButton.Name = "SimpleButton8"
        Me.SavePrivateKeyButton.Size = New System.Drawing.Size(98, 35)
        Me.SavePrivateKeyButton.TabIndex = 12
        Me.SavePrivateKeyButton.Text = "SimpleButton8"
        '
        'VerifyButton
        '
        Me.VerifyButton.Location = New System.Drawing.Point(132, 334)
        Me.VerifyButton.Name = "SimpleButton9"
        Me.VerifyButton.Size = New System.Drawing.Size(98, 35)
        Me.VerifyButton.TabIndex = 14
        Me.VerifyButton.Text = "SimpleButton4"
        '
        'SignButton
        '
        Me.SignButton.Location = New System.Drawing.Point(132, 293)
        Me.SignButton.Name = "SimpleButton10"
        Me.SignButton.Size = New System.Drawing.Size(98, 35)
        Me.SignButton.TabIndex = 13
        Me.SignButton.Text = "SimpleButton5"
        '
        'LoadDataButton
        '
        Me.LoadDataButton.Location = New System.Drawing.Point(620, 289)
        Me.LoadDataButton.Name = "SimpleButton11"
        Me.LoadDataButton.Size = New System.Drawing.Size(98, 35)
        Me.LoadDataButton.TabIndex = 15
        Me.LoadDataButton.Text = "SimpleButton9"
        '
        'TableNameBox
        '
        Me.TableNameBox.Location = New System.Drawing.Point(620, 349)
        Me.TableNameBox.Name = "ComboBoxEdit1"
        Me.TableNameBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TableNameBox.Size = New System.Drawing.Size(172, 20)
        Me.TableNameBox.TabIndex = 321
        '
        'OpenTableButton
        '
        Me.OpenTableButton.Location = New System.Drawing.Point(620, 375)
        Me.OpenTableButton.Name = "SimpleButton12"
        Me.OpenTableButton.Size = New System.Drawing.Size(98, 35)
        Me.OpenTableButton.TabIndex = 322
        Me.OpenTableButton.Text = "SimpleButton1"
        '
        'TableNameLabel
        '
        Me.TableNameLabel.Location = New System.Drawing.Point(620, 330)
        Me.TableNameLabel.Name = "LabelControl4"
        Me.TableNameLabel.Size = New System.Drawing.Size(31, 13)
        Me.TableNameLabel.TabIndex = 323
        Me.TableNameLabel.Text = "Sorgu"
        '
        'NumericBox
        '
        Me.NumericBox.EditValue = "11"
        Me.NumericBox.Location = New System.Drawing.Point(700, 200)
        Me.NumericBox.Name = "TextEdit2"
        Me.NumericBox.Properties.BeepOnError = False
        Me.NumericBox.Properties.DisplayFormat.FormatString = "0"
        Me.NumericBox.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NumericBox.Properties.EditFormat.FormatString = "0"
        Me.NumericBox.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NumericBox.Size = New System.Drawing.Size(63, 20)
        Me.NumericBox.TabIndex = 324
        '
        'RsaDemoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 425)
        Me.Controls.Add(Me.NumericBox)
        Me.Controls.Add(Me.TableNameLabel)
        Me.Controls.Add(Me.OpenTableButton)
        Me.Controls.Add(Me.TableNameBox)
        Me.Controls.Add(Me.LoadDataButton)
        Me.Controls.Add(Me.VerifyButton)
        Me.Controls.Add(Me.SignButton)
        Me.Controls.Add(Me.SavePrivateKeyButton)
        Me.Controls.Add(Me.SavePublicKeyButton)
        Me.Controls.Add(Me.CipherTextLabel)
        Me.Controls.Add(Me.PlainTextLabel)
        Me.Controls.Add(Me.ExportKeysButton)
        Me.Controls.Add(Me.DecryptButton)
        Me.Controls.Add(Me.EncryptButton)
        Me.Controls.Add(Me.PrivateKeyMemo)
        Me.Controls.Add(Me.DecryptedTextMemo)
        Me.Controls.Add(Me.CipherTextMemo)
        Me.Controls.Add(Me.PlainTextMemo)
        Me.Controls.Add(Me.GeneratedValueBox)
        Me.Controls.Add(Me.GenerateButton)
        Me.Name = "ng"
        Me.Text = "ng"
        CType(Me.GeneratedValueBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlainTextMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CipherTextMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DecryptedTextMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrivateKeyMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GenerateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GeneratedValueBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PlainTextMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CipherTextMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DecryptedTextMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PrivateKeyMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents EncryptButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DecryptButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportKeysButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PlainTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CipherTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SavePublicKeyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SavePrivateKeyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VerifyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SignButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadDataButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableNameBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OpenTableButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumericBox As DevExpress.XtraEditors.TextEdit
End Class
