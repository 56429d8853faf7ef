<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileCopyForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileCopyForm))
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NormalizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.PathEdit)
        Me.PathGroup.Controls.Add(Me.NormalizeButton)
        Me.PathGroup.Location = New System.Drawing.Point(4, 8)
        Me.PathGroup.Name = "PathGroup"
        Me.PathGroup.Size = New System.Drawing.Size(625, 76)
        Me.PathGroup.TabIndex = 0
        Me.PathGroup.Text = "Rutas"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(8, 40)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(63, 13)
        Me.PathLabel.TabIndex = 265
        Me.PathLabel.Text = "Main Folder:"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(112, 37)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(479, 20)
        Me.PathEdit.TabIndex = 263
        '
        'NormalizeButton
        '
        Me.NormalizeButton.Location = New System.Drawing.Point(591, 37)
        Me.NormalizeButton.Name = "NormalizeButton"
        Me.NormalizeButton.Size = New System.Drawing.Size(23, 19)
        Me.NormalizeButton.TabIndex = 264
        Me.NormalizeButton.Text = "<b>*</b>"
        '
        'CopyButton
        '
        Me.CopyButton.ImageOptions.Image = ImageResources.BitmapResource078()
        Me.CopyButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CopyButton.Location = New System.Drawing.Point(462, 90)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(156, 27)
        Me.CopyButton.TabIndex = 283
        Me.CopyButton.TabStop = False
        Me.CopyButton.Text = "Restore Serial Numbers"
        '
        'FileCopyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 127)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.PathGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("FileCopyForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FileCopyForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar carpeta raiz"
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NormalizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
End Class
