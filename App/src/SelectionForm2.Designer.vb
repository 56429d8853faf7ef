<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionForm2))
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ClearAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelFormButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PagesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PageFlow = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.PagesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PagesGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.ClearAllButton)
        Me.ButtonPanel.Controls.Add(Me.SelectAllButton)
        Me.ButtonPanel.Controls.Add(Me.CancelFormButton)
        Me.ButtonPanel.Controls.Add(Me.ConfirmButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 332)
        Me.ButtonPanel.Name = "PanelControl1"
        Me.ButtonPanel.Size = New System.Drawing.Size(681, 69)
        Me.ButtonPanel.TabIndex = 6
        '
        'ClearAllButton
        '
        Me.ClearAllButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearAllButton.Appearance.Options.UseFont = True
        Me.ClearAllButton.Image = CType(ImageResources.BitmapResource027(), System.Drawing.Image)
        Me.ClearAllButton.Location = New System.Drawing.Point(492, 7)
        Me.ClearAllButton.Name = "TorsavexFiltreTemizle"
        Me.ClearAllButton.Size = New System.Drawing.Size(184, 57)
        Me.ClearAllButton.TabIndex = 3
        Me.ClearAllButton.Text = "Filtreyi Temizle"
        '
        'SelectAllButton
        '
        Me.SelectAllButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SelectAllButton.Appearance.Options.UseFont = True
        Me.SelectAllButton.Image = CType(ImageResources.LoadBitmap027(), System.Drawing.Image)
        Me.SelectAllButton.Location = New System.Drawing.Point(346, 7)
        Me.SelectAllButton.Name = "TorsavexHepsiniKaldir"
        Me.SelectAllButton.Size = New System.Drawing.Size(140, 57)
        Me.SelectAllButton.TabIndex = 2
        Me.SelectAllButton.Text = "Hepsini Kaldır"
        '
        'CancelFormButton
        '
        Me.CancelFormButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelFormButton.Appearance.Options.UseFont = True
        Me.CancelFormButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelFormButton.Image = CType(ImageResources.BitmapResource005(), System.Drawing.Image)
        Me.CancelFormButton.Location = New System.Drawing.Point(158, 7)
        Me.CancelFormButton.Name = "TorsavexHepsiniSec"
        Me.CancelFormButton.Size = New System.Drawing.Size(141, 57)
        Me.CancelFormButton.TabIndex = 1
        Me.CancelFormButton.Text = "Hepsini Seç"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConfirmButton.Appearance.Options.UseFont = True
        Me.ConfirmButton.Image = CType(ImageResources.GetBitmap1143(), System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(5, 7)
        Me.ConfirmButton.Name = "SimpleButton1"
        Me.ConfirmButton.Size = New System.Drawing.Size(140, 57)
        Me.ConfirmButton.TabIndex = 0
        Me.ConfirmButton.Text = "Tamam"
        '
        'PagesGroup
        '
        Me.PagesGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PagesGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PagesGroup.AppearanceCaption.Options.UseFont = True
        Me.PagesGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.PagesGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.PagesGroup.Controls.Add(Me.PageFlow)
        Me.PagesGroup.Location = New System.Drawing.Point(3, 2)
        Me.PagesGroup.Name = "TorsavexKutu"
        Me.PagesGroup.Size = New System.Drawing.Size(681, 324)
        Me.PagesGroup.TabIndex = 7
        Me.PagesGroup.Text = "Windows Form Seçiniz"
        '
        'PageFlow
        '
        Me.PageFlow.AutoScroll = True
        Me.PageFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageFlow.Location = New System.Drawing.Point(2, 26)
        Me.PageFlow.Name = "TorsavexFlowLayout"
        Me.PageFlow.Size = New System.Drawing.Size(677, 296)
        Me.PageFlow.TabIndex = 2
        '
        'SelectionForm2
        '
        Me.AcceptButton = Me.ConfirmButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelFormButton
        Me.ClientSize = New System.Drawing.Size(685, 403)
        Me.Controls.Add(Me.PagesGroup)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SelectionForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows Form Seçiniz"
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.PagesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PagesGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CancelFormButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PagesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PageFlow As FlowLayoutPanel
    Friend WithEvents ClearAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllButton As DevExpress.XtraEditors.SimpleButton
End Class
