<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CryptoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CryptoForm))
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.KeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileTextBox = New DevExpress.XtraEditors.TextEdit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(16, 27)
        Me.NameLabel.Name = "LabelControl1"
        Me.NameLabel.Size = New System.Drawing.Size(66, 13)
        Me.NameLabel.TabIndex = 353
        Me.NameLabel.Text = "Class Name:"
        '
        'NameButton
        '
        Me.NameButton.Location = New System.Drawing.Point(458, 24)
        Me.NameButton.Name = "SimpleButton1"
        Me.NameButton.Size = New System.Drawing.Size(23, 19)
        Me.NameButton.TabIndex = 352
        Me.NameButton.Text = "..."
        '
        'NameTextBox
        '
        Me.NameTextBox.AllowDrop = True
        Me.NameTextBox.Location = New System.Drawing.Point(96, 24)
        Me.NameTextBox.Name = "txtClassName"
        Me.NameTextBox.Size = New System.Drawing.Size(362, 20)
        Me.NameTextBox.TabIndex = 351
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.KeyLabel.Location = New System.Drawing.Point(16, 53)
        Me.KeyLabel.Name = "LabelControl2"
        Me.KeyLabel.Size = New System.Drawing.Size(57, 13)
        Me.KeyLabel.TabIndex = 356
        Me.KeyLabel.Text = "Property Usage:"
        '
        'KeyButton
        '
        Me.KeyButton.Location = New System.Drawing.Point(458, 50)
        Me.KeyButton.Name = "SimpleButton2"
        Me.KeyButton.Size = New System.Drawing.Size(23, 19)
        Me.KeyButton.TabIndex = 355
        Me.KeyButton.Text = "..."
        '
        'KeyTextBox
        '
        Me.KeyTextBox.AllowDrop = True
        Me.KeyTextBox.Location = New System.Drawing.Point(96, 50)
        Me.KeyTextBox.Name = "txtPropertyUsage"
        Me.KeyTextBox.Size = New System.Drawing.Size(362, 20)
        Me.KeyTextBox.TabIndex = 354
        '
        'RunButton
        '
        Me.RunButton.Location = New System.Drawing.Point(353, 123)
        Me.RunButton.Name = "btnSimpleToComplex"
        Me.RunButton.Size = New System.Drawing.Size(105, 30)
        Me.RunButton.TabIndex = 357
        Me.RunButton.Text = "Generate"
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FileLabel.Location = New System.Drawing.Point(16, 90)
        Me.FileLabel.Name = "LabelControl3"
        Me.FileLabel.Size = New System.Drawing.Size(54, 13)
        Me.FileLabel.TabIndex = 360
        Me.FileLabel.Text = "Query File:"
        '
        'FileButton
        '
        Me.FileButton.Location = New System.Drawing.Point(458, 87)
        Me.FileButton.Name = "SimpleButton3"
        Me.FileButton.Size = New System.Drawing.Size(23, 19)
        Me.FileButton.TabIndex = 359
        Me.FileButton.Text = "..."
        '
        'FileTextBox
        '
        Me.FileTextBox.AllowDrop = True
        Me.FileTextBox.Location = New System.Drawing.Point(96, 87)
        Me.FileTextBox.Name = "txtQueryFile"
        Me.FileTextBox.Size = New System.Drawing.Size(362, 20)
        Me.FileTextBox.TabIndex = 358
        '
        'CryptoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 155)
        Me.Controls.Add(Me.FileLabel)
        Me.Controls.Add(Me.FileButton)
        Me.Controls.Add(Me.FileTextBox)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.KeyLabel)
        Me.Controls.Add(Me.KeyButton)
        Me.Controls.Add(Me.KeyTextBox)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.NameButton)
        Me.Controls.Add(Me.NameTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "mw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simple to Complex Model"
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileTextBox As DevExpress.XtraEditors.TextEdit
End Class
