<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LaunchChooserForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LaunchChooserForm))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sbtab = New DevExpress.XtraEditors.SimpleButton()
        Me.sbtay = New DevExpress.XtraEditors.SimpleButton()
        Me.sbtan = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.sbtab)
        Me.PanelControl1.Controls.Add(Me.sbtay)
        Me.PanelControl1.Controls.Add(Me.sbtan)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(508, 234)
        Me.PanelControl1.TabIndex = 6
        '
        'sbtab
        '
        Me.sbtab.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sbtab.Appearance.Options.UseFont = True
        Me.sbtab.Appearance.Options.UseTextOptions = True
        Me.sbtab.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sbtab.Image = ImageResources.GetBitmap1004
        Me.sbtab.Location = New System.Drawing.Point(257, 5)
        Me.sbtab.Name = "sbtab"
        Me.sbtab.Size = New System.Drawing.Size(246, 137)
        Me.sbtab.TabIndex = 6
        Me.sbtab.Text = "Aplikasi Komputer"
        '
        'sbtay
        '
        Me.sbtay.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sbtay.Appearance.Options.UseFont = True
        Me.sbtay.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.sbtay.Image = ImageResources.BitmapResource005
        Me.sbtay.Location = New System.Drawing.Point(125, 148)
        Me.sbtay.Name = "sbtay"
        Me.sbtay.Size = New System.Drawing.Size(256, 84)
        Me.sbtay.TabIndex = 1
        Me.sbtay.Text = "Batal"
        '
        'sbtan
        '
        Me.sbtan.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sbtan.Appearance.Options.UseFont = True
        Me.sbtan.Appearance.Options.UseTextOptions = True
        Me.sbtan.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sbtan.Image = ImageResources.GetBitmap031
        Me.sbtan.Location = New System.Drawing.Point(5, 5)
        Me.sbtan.Name = "sbtan"
        Me.sbtan.Size = New System.Drawing.Size(246, 137)
        Me.sbtan.TabIndex = 5
        Me.sbtan.Text = "Server Aplikasi"
        '
        'LaunchChooserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.sbtay
        Me.ClientSize = New System.Drawing.Size(514, 238)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "cc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Aplikasi"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbtan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtab As DevExpress.XtraEditors.SimpleButton
End Class
