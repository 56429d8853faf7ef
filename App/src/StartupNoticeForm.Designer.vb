<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartupNoticeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartupNoticeForm))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.RightLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.WebsiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DontShowAgainCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DontShowAgainCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(1, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(824, 485)
        Me.WebBrowser1.TabIndex = 2
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureEdit1.EditValue = ImageResources.GetLeftLogoBitmap()
        Me.PictureEdit1.Location = New System.Drawing.Point(1, 494)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(178, 72)
        Me.PictureEdit1.TabIndex = 16
        Me.PictureEdit1.TabStop = True
        '
        'RightLogo
        '
        Me.RightLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RightLogo.EditValue = ImageResources.GetBitmap402()
        Me.RightLogo.Location = New System.Drawing.Point(185, 494)
        Me.RightLogo.Name = "PictureEdit2"
        Me.RightLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.RightLogo.Size = New System.Drawing.Size(182, 72)
        Me.RightLogo.TabIndex = 22
        Me.RightLogo.TabStop = True
        '
        'WebsiteLink
        '
        Me.WebsiteLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WebsiteLink.EditValue = "Informacion"
        Me.WebsiteLink.Location = New System.Drawing.Point(666, 494)
        Me.WebsiteLink.Name = "HyperLinkEdit1"
        Me.WebsiteLink.Properties.Appearance.Options.UseTextOptions = True
        Me.WebsiteLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WebsiteLink.Properties.ReadOnly = True
        Me.WebsiteLink.Size = New System.Drawing.Size(159, 20)
        Me.WebsiteLink.TabIndex = 23
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.ImageOptions.Image = CType(ImageResources.GetBitmap1133(), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(666, 520)
        Me.CloseButton.Name = "SimpleButton1"
        Me.CloseButton.Size = New System.Drawing.Size(159, 46)
        Me.CloseButton.TabIndex = 24
        Me.CloseButton.Text = "Validar Versiones"
        '
        'DontShowAgainCheck
        '
        Me.DontShowAgainCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DontShowAgainCheck.Location = New System.Drawing.Point(393, 518)
        Me.DontShowAgainCheck.Name = "CheckEdit1"
        Me.DontShowAgainCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DontShowAgainCheck.Properties.Appearance.Options.UseFont = True
        Me.DontShowAgainCheck.Properties.Caption = "No mostrar ventana"
        Me.DontShowAgainCheck.Size = New System.Drawing.Size(228, 20)
        Me.DontShowAgainCheck.TabIndex = 25
        '
        'StartupNoticeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 571)
        Me.Controls.Add(Me.DontShowAgainCheck)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.RightLogo)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.IconOptions.Icon = CType(resources.GetObject("vl.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "vl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cargando Venta"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DontShowAgainCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RightLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents WebsiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DontShowAgainCheck As DevExpress.XtraEditors.CheckEdit
End Class
