<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreeSelectionForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TreeSelectionForm2))
        Me.TreeView = New System.Windows.Forms.TreeView()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TotalCountBox = New System.Windows.Forms.TextBox()
        Me.CheckedCountBox = New System.Windows.Forms.TextBox()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TreeView
        '
        Me.TreeView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView.CheckBoxes = True
        Me.TreeView.ImageIndex = 0
        Me.TreeView.ImageList = Me.ImageList
        Me.TreeView.Location = New System.Drawing.Point(0, 0)
        Me.TreeView.Name = "TreeView1"
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.Size = New System.Drawing.Size(441, 524)
        Me.TreeView.TabIndex = 4
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "print-preview.png")
        Me.ImageList.Images.SetKeyName(1, "print-barcode.png")
        '
        'TotalCountBox
        '
        Me.TotalCountBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalCountBox.Location = New System.Drawing.Point(392, 543)
        Me.TotalCountBox.Name = "CheckedTextBox"
        Me.TotalCountBox.Size = New System.Drawing.Size(42, 20)
        Me.TotalCountBox.TabIndex = 8
        Me.TotalCountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckedCountBox
        '
        Me.CheckedCountBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckedCountBox.Location = New System.Drawing.Point(312, 543)
        Me.CheckedCountBox.Name = "TextBox1"
        Me.CheckedCountBox.Size = New System.Drawing.Size(42, 20)
        Me.CheckedCountBox.TabIndex = 9
        Me.CheckedCountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CountLabel
        '
        Me.CountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(360, 546)
        Me.CountLabel.Name = "Label1"
        Me.CountLabel.Size = New System.Drawing.Size(26, 13)
        Me.CountLabel.TabIndex = 10
        Me.CountLabel.Text = "من  "
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.ImageOptions.Image = ImageResources.BitmapResource004()
        Me.CancelButton.Location = New System.Drawing.Point(149, 530)
        Me.CancelButton.Name = "SimpleButton1"
        Me.CancelButton.Size = New System.Drawing.Size(141, 41)
        Me.CancelButton.TabIndex = 12
        Me.CancelButton.Text = "Cancel"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.ImageOptions.Image = ImageResources.GetBitmap1133()
        Me.OkButton.Location = New System.Drawing.Point(3, 530)
        Me.OkButton.Name = "SimpleButton2"
        Me.OkButton.Size = New System.Drawing.Size(140, 41)
        Me.OkButton.TabIndex = 11
        Me.OkButton.Text = "Done"
        '
        'TreeSelectionForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 573)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.CheckedCountBox)
        Me.Controls.Add(Me.TotalCountBox)
        Me.Controls.Add(Me.TreeView)
        Me.Name = "TreeSelectionForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Valrito"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents TotalCountBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckedCountBox As System.Windows.Forms.TextBox
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
End Class
