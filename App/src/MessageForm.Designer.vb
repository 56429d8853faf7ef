<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageForm))
        Me.MessageMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LeftPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.RightPicture = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.MessageMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageMemo
        '
        Me.MessageMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageMemo.Location = New System.Drawing.Point(4, 4)
        Me.MessageMemo.Name = "MemoEdit1"
        Me.MessageMemo.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MessageMemo.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.MessageMemo.Properties.Appearance.Options.UseFont = True
        Me.MessageMemo.Properties.Appearance.Options.UseForeColor = True
        Me.MessageMemo.Properties.ReadOnly = True
        Me.MessageMemo.Size = New System.Drawing.Size(792, 462)
        Me.MessageMemo.TabIndex = 0
        Me.MessageMemo.TabStop = False
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Appearance.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.ImageOptions.Image = ImageResources.GetBitmap1133()
        Me.OkButton.Location = New System.Drawing.Point(321, 472)
        Me.OkButton.Name = "SimpleButton1"
        Me.OkButton.Size = New System.Drawing.Size(161, 54)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "終了"
        '
        'LeftPicture
        '
        Me.LeftPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LeftPicture.EditValue = ImageResources.GetBitmap48()
        Me.LeftPicture.Location = New System.Drawing.Point(4, 472)
        Me.LeftPicture.Name = "PictureEdit1"
        Me.LeftPicture.Size = New System.Drawing.Size(70, 54)
        Me.LeftPicture.TabIndex = 2
        '
        'RightPicture
        '
        Me.RightPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RightPicture.EditValue = ImageResources.GetBitmap48()
        Me.RightPicture.Location = New System.Drawing.Point(726, 472)
        Me.RightPicture.Name = "PictureEdit2"
        Me.RightPicture.Size = New System.Drawing.Size(70, 54)
        Me.RightPicture.TabIndex = 3
        '
        'MessageForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 529)
        Me.Controls.Add(Me.RightPicture)
        Me.Controls.Add(Me.LeftPicture)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.MessageMemo)
        Me.IconOptions.Icon = CType(resources.GetObject("ui.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ui"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "アプリについて"
        CType(Me.MessageMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MessageMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RightPicture As DevExpress.XtraEditors.PictureEdit
End Class
