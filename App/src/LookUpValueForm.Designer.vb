<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class LookUpValueForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form Overrides dispose method to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LookUpValueForm))
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValueLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ValueLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.BrowseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BrowseButton.Location = New System.Drawing.Point(385, 53)
        Me.BrowseButton.Name = "SimpleButton4"
        Me.BrowseButton.Size = New System.Drawing.Size(25, 20)
        Me.BrowseButton.TabIndex = 583
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = "SimpleButton4"
        '
        'ValueLookUp
        '
        Me.ValueLookUp.Location = New System.Drawing.Point(46, 53)
        Me.ValueLookUp.Name = "LookUpEdit1"
        Me.ValueLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueLookUp.Properties.DropDownRows = 10
        Me.ValueLookUp.Properties.NullText = String.Empty
        Me.ValueLookUp.Size = New System.Drawing.Size(338, 20)
        Me.ValueLookUp.TabIndex = 582
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(46, 34)
        Me.StatusLabel.Name = "LabelControl3"
        Me.StatusLabel.Size = New System.Drawing.Size(41, 13)
        Me.StatusLabel.TabIndex = 581
        Me.StatusLabel.Text = "Firmalar"
        '
        'LookUpValueForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 135)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.ValueLookUp)
        Me.Controls.Add(Me.StatusLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ofir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firmalar"
        CType(Me.ValueLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValueLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
End Class
