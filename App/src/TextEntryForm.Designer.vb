<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class TextEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextEntryForm))
        Me.MemoGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MemoEditor = New DevExpress.XtraEditors.MemoEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        CType(Me.MemoGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoGroup.SuspendLayout()
        CType(Me.MemoEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MemoGroup
        '
        Me.MemoGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoGroup.Controls.Add(Me.MemoEditor)
        Me.MemoGroup.Location = New System.Drawing.Point(4, 4)
        Me.MemoGroup.Name = "GroupControl1"
        Me.MemoGroup.Size = New System.Drawing.Size(552, 364)
        Me.MemoGroup.TabIndex = 2
        '
        'MemoEditor
        '
        Me.MemoEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEditor.Location = New System.Drawing.Point(2, 21)
        Me.MemoEditor.Name = "Notlar"
        Me.MemoEditor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MemoEditor.Properties.Appearance.Options.UseFont = True
        Me.MemoEditor.Size = New System.Drawing.Size(548, 341)
        Me.MemoEditor.TabIndex = 92
        Me.MemoEditor.TabStop = False
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.BitmapResource005()
        Me.CancelButton.Location = New System.Drawing.Point(161, 7)
        Me.CancelButton.Name = "SpButtonIptal"
        Me.CancelButton.Size = New System.Drawing.Size(141, 57)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "&İPTAL"
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.GetBitmap1143()
        Me.OkButton.Location = New System.Drawing.Point(8, 7)
        Me.OkButton.Name = "SpButtonTamam"
        Me.OkButton.Size = New System.Drawing.Size(140, 57)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "&TAMAM"
        '
        'ClearButton
        '
        Me.ClearButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.Image = ImageResources.GetBitmap1144()
        Me.ClearButton.Location = New System.Drawing.Point(308, 7)
        Me.ClearButton.Name = "SimpleButton2"
        Me.ClearButton.Size = New System.Drawing.Size(170, 57)
        Me.ClearButton.TabIndex = 3
        Me.ClearButton.Text = "&TEMİZLE"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.ClearButton)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Controls.Add(Me.OkButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(4, 372)
        Me.ButtonPanel.Name = "PanelControl1"
        Me.ButtonPanel.Size = New System.Drawing.Size(552, 69)
        Me.ButtonPanel.TabIndex = 5
        '
        'TextEntryForm
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(558, 442)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.MemoGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TextEntryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NOT EKLE/DÜZELT"
        CType(Me.MemoGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoGroup.ResumeLayout(False)
        CType(Me.MemoEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MemoGroup As DevExpress.XtraEditors.GroupControl
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MemoEditor As DevExpress.XtraEditors.MemoEdit
End Class
