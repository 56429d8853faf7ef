<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableCompareForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TableCompareForm))
        Me.btnstart = New DevExpress.XtraEditors.SimpleButton()
        Me.inputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.leftPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.leftNormalizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.rightPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.rightNormalizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.leftCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.rightCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.leftExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.leftHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.rightExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.titleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.footerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.leftOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.rightOpenButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.inputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.inputGroup.SuspendLayout()
        CType(Me.leftPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rightPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnstart
        '
        Me.btnstart.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.btnstart.Location = New System.Drawing.Point(344, 287)
        Me.btnstart.Name = "btnstart"
        Me.btnstart.Size = New System.Drawing.Size(151, 30)
        Me.btnstart.TabIndex = 40
        Me.btnstart.Text = "Start"
        Me.btnstart.ToolTip = "Modifica Valori aggiuntivi listino a clienti"
        '
        'inputGroup
        '
        Me.inputGroup.Controls.Add(Me.rightOpenButton)
        Me.inputGroup.Controls.Add(Me.leftOpenButton)
        Me.inputGroup.Controls.Add(Me.footerLabel)
        Me.inputGroup.Controls.Add(Me.rightExportButton)
        Me.inputGroup.Controls.Add(Me.leftHintLabel)
        Me.inputGroup.Controls.Add(Me.leftExportButton)
        Me.inputGroup.Controls.Add(Me.rightCaptionLabel)
        Me.inputGroup.Controls.Add(Me.leftCaptionLabel)
        Me.inputGroup.Controls.Add(Me.rightPathEdit)
        Me.inputGroup.Controls.Add(Me.rightNormalizeButton)
        Me.inputGroup.Controls.Add(Me.leftPathEdit)
        Me.inputGroup.Controls.Add(Me.leftNormalizeButton)
        Me.inputGroup.Location = New System.Drawing.Point(11, 37)
        Me.inputGroup.Name = "GroupControl1"
        Me.inputGroup.Size = New System.Drawing.Size(519, 235)
        Me.inputGroup.TabIndex = 41
        Me.inputGroup.Text = "File Correzione"
        '
        'leftPathEdit
        '
        Me.leftPathEdit.Location = New System.Drawing.Point(5, 49)
        Me.leftPathEdit.Name = "TextEdit6"
        Me.leftPathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.leftPathEdit.Size = New System.Drawing.Size(456, 20)
        Me.leftPathEdit.TabIndex = 27
        '
        'leftNormalizeButton
        '
        Me.leftNormalizeButton.Location = New System.Drawing.Point(461, 49)
        Me.leftNormalizeButton.Name = "SimpleButton4"
        Me.leftNormalizeButton.Size = New System.Drawing.Size(23, 20)
        Me.leftNormalizeButton.TabIndex = 28
        Me.leftNormalizeButton.Text = "..."
        '
        'rightPathEdit
        '
        Me.rightPathEdit.Location = New System.Drawing.Point(0, 168)
        Me.rightPathEdit.Name = "TextEdit7"
        Me.rightPathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.rightPathEdit.Size = New System.Drawing.Size(456, 20)
        Me.rightPathEdit.TabIndex = 29
        '
        'rightNormalizeButton
        '
        Me.rightNormalizeButton.Location = New System.Drawing.Point(456, 168)
        Me.rightNormalizeButton.Name = "SimpleButton5"
        Me.rightNormalizeButton.Size = New System.Drawing.Size(23, 20)
        Me.rightNormalizeButton.TabIndex = 30
        Me.rightNormalizeButton.Text = "..."
        '
        'leftCaptionLabel
        '
        Me.leftCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.leftCaptionLabel.Location = New System.Drawing.Point(5, 30)
        Me.leftCaptionLabel.Name = "SimpleButton6"
        Me.leftCaptionLabel.Size = New System.Drawing.Size(159, 13)
        Me.leftCaptionLabel.TabIndex = 593
        Me.leftCaptionLabel.Text = "Listino aggiornato File 1:"
        '
        'rightCaptionLabel
        '
        Me.rightCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.rightCaptionLabel.Location = New System.Drawing.Point(0, 149)
        Me.rightCaptionLabel.Name = "LabelControl1"
        Me.rightCaptionLabel.Size = New System.Drawing.Size(161, 13)
        Me.rightCaptionLabel.TabIndex = 594
        Me.rightCaptionLabel.Text = "Listino da aggiornare File 2:"
        '
        'leftExportButton
        '
        Me.leftExportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.leftExportButton.Location = New System.Drawing.Point(333, 75)
        Me.leftExportButton.Name = "LabelControl2"
        Me.leftExportButton.Size = New System.Drawing.Size(151, 30)
        Me.leftExportButton.TabIndex = 595
        Me.leftExportButton.Text = "Crea File Correzioni"
        '
        'leftHintLabel
        '
        Me.leftHintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.leftHintLabel.Appearance.Options.UseForeColor = True
        Me.leftHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.leftHintLabel.Location = New System.Drawing.Point(5, 111)
        Me.leftHintLabel.Name = "LabelControl3"
        Me.leftHintLabel.Size = New System.Drawing.Size(500, 13)
        Me.leftHintLabel.TabIndex = 596
        Me.leftHintLabel.Text = "Il Primo File deve essere l'ultimo Listino ricevuto dall'Ufficio Acquisti, Il sec" & _
    "ondo File il Listino da aggiornare in mio possesso."
        '
        'rightExportButton
        '
        Me.rightExportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.rightExportButton.Location = New System.Drawing.Point(333, 194)
        Me.rightExportButton.Name = "SimpleButton2"
        Me.rightExportButton.Size = New System.Drawing.Size(151, 30)
        Me.rightExportButton.TabIndex = 597
        Me.rightExportButton.Text = "Aggiorna in File1"
        '
        'titleLabel
        '
        Me.titleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.titleLabel.Appearance.Options.UseForeColor = True
        Me.titleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.titleLabel.Location = New System.Drawing.Point(8, 12)
        Me.titleLabel.Name = "LabelControl4"
        Me.titleLabel.Size = New System.Drawing.Size(500, 13)
        Me.titleLabel.TabIndex = 597
        Me.titleLabel.Text = "Crea un file(F1) con gli articoli con prezzo diverso, poi rinomina il campo prezz" & _
    "o su cui allineare"
        '
        'footerLabel
        '
        Me.footerLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.footerLabel.Appearance.Options.UseForeColor = True
        Me.footerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.footerLabel.Location = New System.Drawing.Point(5, 130)
        Me.footerLabel.Name = "SimpleButton7"
        Me.footerLabel.Size = New System.Drawing.Size(500, 13)
        Me.footerLabel.TabIndex = 598
        Me.footerLabel.Text = "Con un file excel crea il file di mappatura secondo il file di destinazione, rina" & _
    "minare l'opzione ""IDENT"" "
        '
        'leftOpenButton
        '
        Me.leftOpenButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.leftOpenButton.Location = New System.Drawing.Point(490, 49)
        Me.leftOpenButton.Name = "SimpleButton8"
        Me.leftOpenButton.Size = New System.Drawing.Size(23, 20)
        Me.leftOpenButton.TabIndex = 599
        Me.leftOpenButton.Text = "..."
        Me.leftOpenButton.ToolTip = "Modifica File Correzione CSV"
        '
        'rightOpenButton
        '
        Me.rightOpenButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.rightOpenButton.Location = New System.Drawing.Point(485, 168)
        Me.rightOpenButton.Name = "SimpleButton1"
        Me.rightOpenButton.Size = New System.Drawing.Size(23, 20)
        Me.rightOpenButton.TabIndex = 600
        Me.rightOpenButton.Text = "..."
        Me.rightOpenButton.ToolTip = "Modifica File Correzione CSV"
        '
        'TableCompareForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 328)
        Me.Controls.Add(Me.titleLabel)
        Me.Controls.Add(Me.inputGroup)
        Me.Controls.Add(Me.btnstart)
        Me.IconOptions.Icon = CType(resources.GetObject("aou.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "aou"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna Listino"
        CType(Me.inputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.inputGroup.ResumeLayout(False)
        Me.inputGroup.PerformLayout()
        CType(Me.leftPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rightPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnstart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents inputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents leftPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents leftNormalizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rightPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rightNormalizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rightExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents leftHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents leftExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rightCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents leftCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents footerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents leftOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rightOpenButton As DevExpress.XtraEditors.SimpleButton
End Class
