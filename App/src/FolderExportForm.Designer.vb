<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FolderExportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FolderExportForm))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSrcFolder = New DevExpress.XtraEditors.TextEdit()
        Me.BttnBrowseSource = New DevExpress.XtraEditors.SimpleButton()
        Me.BttnStart = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TxtSrcFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TxtSrcFolder)
        Me.GroupControl1.Controls.Add(Me.BttnBrowseSource)
        Me.GroupControl1.Location = New System.Drawing.Point(4, 8)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(625, 76)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "LOG DB DUALING"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(8, 40)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl3.TabIndex = 265
        Me.LabelControl3.Text = "Folder Target"
        '
        'TxtSrcFolder
        '
        Me.TxtSrcFolder.Location = New System.Drawing.Point(112, 37)
        Me.TxtSrcFolder.Name = "TxtSrcFolder"
        Me.TxtSrcFolder.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtSrcFolder.Size = New System.Drawing.Size(479, 20)
        Me.TxtSrcFolder.TabIndex = 263
        '
        'BttnBrowseSource
        '
        Me.BttnBrowseSource.Location = New System.Drawing.Point(591, 37)
        Me.BttnBrowseSource.Name = "BttnBrowseSource"
        Me.BttnBrowseSource.Size = New System.Drawing.Size(23, 19)
        Me.BttnBrowseSource.TabIndex = 264
        Me.BttnBrowseSource.Text = "..."
        '
        'BttnStart
        '
        Me.BttnStart.Image = ImageResources.BitmapResource078()
        Me.BttnStart.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BttnStart.Location = New System.Drawing.Point(462, 90)
        Me.BttnStart.Name = "BttnStart"
        Me.BttnStart.Size = New System.Drawing.Size(156, 27)
        Me.BttnStart.TabIndex = 283
        Me.BttnStart.TabStop = False
        Me.BttnStart.Text = "START DUAL"
        '
        'FolderExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 127)
        Me.Controls.Add(Me.BttnStart)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FolderExportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOG DB DUALING"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TxtSrcFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSrcFolder As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BttnBrowseSource As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BttnStart As DevExpress.XtraEditors.SimpleButton
End Class
