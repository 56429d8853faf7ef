<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class ItemPickerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemPickerForm))
        Me.ItemTree = New System.Windows.Forms.TreeView()
        Me.TreeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.TotalCountBox = New System.Windows.Forms.TextBox()
        Me.SelectedCountBox = New System.Windows.Forms.TextBox()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'ItemTree
        '
        Me.ItemTree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemTree.CheckBoxes = True
        Me.ItemTree.ImageIndex = 0
        Me.ItemTree.ImageList = Me.TreeIcons
        Me.ItemTree.Location = New System.Drawing.Point(0, 0)
        Me.ItemTree.Name = "ItemTree"
        Me.ItemTree.SelectedImageIndex = 0
        Me.ItemTree.Size = New System.Drawing.Size(441, 524)
        Me.ItemTree.TabIndex = 4
        '
        'TreeIcons
        '
        Me.TreeIcons.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TreeIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.TreeIcons.Images.SetKeyName(0, "ok")
        Me.TreeIcons.Images.SetKeyName(1, "close")
        '
        'TotalCountBox
        '
        Me.TotalCountBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalCountBox.Location = New System.Drawing.Point(392, 543)
        Me.TotalCountBox.Name = "TotalCountBox"
        Me.TotalCountBox.Size = New System.Drawing.Size(42, 20)
        Me.TotalCountBox.TabIndex = 8
        Me.TotalCountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SelectedCountBox
        '
        Me.SelectedCountBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectedCountBox.Location = New System.Drawing.Point(312, 543)
        Me.SelectedCountBox.Name = "SelectedCountBox"
        Me.SelectedCountBox.Size = New System.Drawing.Size(42, 20)
        Me.SelectedCountBox.TabIndex = 9
        Me.SelectedCountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CountLabel
        '
        Me.CountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(360, 546)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(26, 13)
        Me.CountLabel.TabIndex = 10
        Me.CountLabel.Text = "van"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.ImageOptions.Image = CType(ImageResources.BitmapResource004(), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(149, 530)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(141, 41)
        Me.CancelButton.TabIndex = 12
        Me.CancelButton.Text = "Mégsem"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.ImageOptions.Image = CType(ImageResources.GetBitmap1133(), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(3, 530)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(140, 41)
        Me.OkButton.TabIndex = 11
        Me.OkButton.Text = "Mentés"
        '
        'ItemPickerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 573)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.SelectedCountBox)
        Me.Controls.Add(Me.TotalCountBox)
        Me.Controls.Add(Me.ItemTree)
        Me.Name = "ItemPickerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cikkszámlák"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ItemTree As TreeView
    Friend WithEvents TreeIcons As ImageList
    Friend WithEvents TotalCountBox As TextBox
    Friend WithEvents SelectedCountBox As TextBox
    Friend WithEvents CountLabel As Label
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
End Class
