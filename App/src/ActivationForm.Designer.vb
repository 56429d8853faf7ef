<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActivationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivationForm))
        Me.PictureStatus = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelStatus = New DevExpress.XtraEditors.LabelControl()
        Me.TextKey = New DevExpress.XtraEditors.TextEdit()
        Me.GroupCodes = New DevExpress.XtraEditors.GroupControl()
        Me.TextId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelId = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonVerify = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesconectar = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PictureStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCodes.SuspendLayout()
        CType(Me.TextId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureStatus
        '
        Me.PictureStatus.EditValue = ImageResources.GetBitmap0142()
        Me.PictureStatus.Location = New System.Drawing.Point(402, 68)
        Me.PictureStatus.Name = "imglocked"
        Me.PictureStatus.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureStatus.Size = New System.Drawing.Size(22, 20)
        Me.PictureStatus.TabIndex = 465
        Me.PictureStatus.Visible = False
        '
        'LabelStatus
        '
        Me.LabelStatus.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelStatus.Location = New System.Drawing.Point(19, 68)
        Me.LabelStatus.Name = "LabelControl2"
        Me.LabelStatus.Size = New System.Drawing.Size(112, 13)
        Me.LabelStatus.TabIndex = 464
        Me.LabelStatus.Text = "Número de Licencia : "
        '
        'TextKey
        '
        Me.TextKey.EditValue = ""
        Me.TextKey.Location = New System.Drawing.Point(137, 65)
        Me.TextKey.Name = "title"
        Me.TextKey.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextKey.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextKey.Properties.Appearance.Options.UseFont = True
        Me.TextKey.Properties.Appearance.Options.UseForeColor = True
        Me.TextKey.Properties.Appearance.Options.UseTextOptions = True
        Me.TextKey.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextKey.Properties.Mask.EditMask = "0000-0000-0000-0000-0000"
        Me.TextKey.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.TextKey.Properties.Mask.SaveLiteral = False
        Me.TextKey.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextKey.Properties.MaxLength = 20
        Me.TextKey.Size = New System.Drawing.Size(259, 26)
        Me.TextKey.TabIndex = 1
        '
        'GroupCodes
        '
        Me.GroupCodes.Controls.Add(Me.TextId)
        Me.GroupCodes.Controls.Add(Me.LabelId)
        Me.GroupCodes.Controls.Add(Me.TextKey)
        Me.GroupCodes.Controls.Add(Me.PictureStatus)
        Me.GroupCodes.Controls.Add(Me.LabelStatus)
        Me.GroupCodes.Location = New System.Drawing.Point(12, 21)
        Me.GroupCodes.Name = "FlowLayoutPanel4"
        Me.GroupCodes.Size = New System.Drawing.Size(443, 107)
        Me.GroupCodes.TabIndex = 466
        Me.GroupCodes.Text = "Datos de la Licencia:"
        '
        'TextId
        '
        Me.TextId.EditValue = ""
        Me.TextId.Location = New System.Drawing.Point(137, 33)
        Me.TextId.Name = "passw"
        Me.TextId.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextId.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextId.Properties.Appearance.Options.UseFont = True
        Me.TextId.Properties.Appearance.Options.UseForeColor = True
        Me.TextId.Properties.Appearance.Options.UseTextOptions = True
        Me.TextId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextId.Properties.Mask.EditMask = "0000000"
        Me.TextId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.TextId.Properties.Mask.SaveLiteral = False
        Me.TextId.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextId.Properties.MaxLength = 7
        Me.TextId.Size = New System.Drawing.Size(95, 26)
        Me.TextId.TabIndex = 466
        '
        'LabelId
        '
        Me.LabelId.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelId.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelId.Location = New System.Drawing.Point(19, 36)
        Me.LabelId.Name = "LabelControl1"
        Me.LabelId.Size = New System.Drawing.Size(84, 13)
        Me.LabelId.TabIndex = 467
        Me.LabelId.Text = "Código Secrero : "
        '
        'ButtonVerify
        '
        Me.ButtonVerify.Image = ImageResources.GetBitmap1115()
        Me.ButtonVerify.Location = New System.Drawing.Point(149, 149)
        Me.ButtonVerify.Name = "btnlogin"
        Me.ButtonVerify.Size = New System.Drawing.Size(109, 26)
        Me.ButtonVerify.TabIndex = 3
        Me.ButtonVerify.Text = "Licenciar"
        '
        'btnDesconectar
        '
        Me.btnDesconectar.Image = ImageResources.GetBitmap0142()
        Me.btnDesconectar.Location = New System.Drawing.Point(12, 149)
        Me.btnDesconectar.Name = "btnDesconectar"
        Me.btnDesconectar.Size = New System.Drawing.Size(109, 26)
        Me.btnDesconectar.TabIndex = 5
        Me.btnDesconectar.Text = "Remover"
        '
        'ButtonSave
        '
        Me.ButtonSave.Image = ImageResources.LoadBitmap113()
        Me.ButtonSave.Location = New System.Drawing.Point(311, 149)
        Me.ButtonSave.Name = "SimpleButton3"
        Me.ButtonSave.Size = New System.Drawing.Size(144, 26)
        Me.ButtonSave.TabIndex = 467
        Me.ButtonSave.Text = "Salir del Licenciador"
        '
        'ActivationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 187)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.btnDesconectar)
        Me.Controls.Add(Me.ButtonVerify)
        Me.Controls.Add(Me.GroupCodes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ActivationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licenciador"
        CType(Me.PictureStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCodes.ResumeLayout(False)
        Me.GroupCodes.PerformLayout()
        CType(Me.TextId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureStatus As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupCodes As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonVerify As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDesconectar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelId As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonSave As DevExpress.XtraEditors.SimpleButton
End Class
