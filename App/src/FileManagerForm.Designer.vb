<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileManagerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileManagerForm))
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ItemsPanel = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.DeleteButton)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 2)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(186, 366)
        Me.ButtonPanel.TabIndex = 6
        '
        'DeleteButton
        '
        Me.DeleteButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DeleteButton.Appearance.Options.UseFont = True
        Me.DeleteButton.Image = ImageResources.GetBitmap1144()
        Me.DeleteButton.Location = New System.Drawing.Point(9, 57)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(168, 46)
        Me.DeleteButton.TabIndex = 2
        Me.DeleteButton.Text = "Yeni Sekme"
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.BitmapResource004
        Me.CancelButton.Location = New System.Drawing.Point(9, 5)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(168, 46)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Kapat"
        '
        'ItemsGroup
        '
        Me.ItemsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsGroup.AppearanceCaption.Options.UseFont = True
        Me.ItemsGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.ItemsGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ItemsGroup.Controls.Add(Me.ItemsPanel)
        Me.ItemsGroup.Location = New System.Drawing.Point(195, 2)
        Me.ItemsGroup.Name = "ItemsGroup"
        Me.ItemsGroup.Size = New System.Drawing.Size(541, 366)
        Me.ItemsGroup.TabIndex = 7
        Me.ItemsGroup.Text = "Seçmek İçin Açılımlar"
        '
        'ItemsPanel
        '
        Me.ItemsPanel.AutoScroll = True
        Me.ItemsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsPanel.Location = New System.Drawing.Point(2, 26)
        Me.ItemsPanel.Name = "ItemsPanel"
        Me.ItemsPanel.Size = New System.Drawing.Size(537, 338)
        Me.ItemsPanel.TabIndex = 2
        '
        'FileManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(737, 370)
        Me.Controls.Add(Me.ItemsGroup)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FileManagerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kayıt Ekranlarının Hızlı Açılışı"
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemsGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ItemsPanel As FlowLayoutPanel
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
End Class
