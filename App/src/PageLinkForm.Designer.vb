<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PageLinkForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageLinkForm))
        Me.PromptLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ChoiceEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        DirectCast(Me.ChoiceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PromptLabel
        '
        Me.PromptLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PromptLabel.Location = New System.Drawing.Point(79, 23)
        Me.PromptLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PromptLabel.Name = "Label4"
        Me.PromptLabel.Size = New System.Drawing.Size(69, 16)
        Me.PromptLabel.TabIndex = 542
        Me.PromptLabel.Text = "Cliente: "
        '
        'ChoiceEdit
        '
        Me.ChoiceEdit.Location = New System.Drawing.Point(79, 47)
        Me.ChoiceEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChoiceEdit.Name = "CmbCliente"
        Me.ChoiceEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ChoiceEdit.Size = New System.Drawing.Size(184, 22)
        Me.ChoiceEdit.TabIndex = 541
        '
        'OpenButton
        '
        Me.OpenButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenButton.Appearance.Options.UseFont = True
        Me.OpenButton.ImageOptions.Image = ImageResources.GetBitmap81()
        Me.OpenButton.Location = New System.Drawing.Point(79, 91)
        Me.OpenButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OpenButton.Name = "BtnAvviaRicerca"
        Me.OpenButton.Size = New System.Drawing.Size(184, 39)
        Me.OpenButton.TabIndex = 543
        Me.OpenButton.TabStop = False
        Me.OpenButton.Text = "Visualizza Progetti"
        Me.OpenButton.ToolTip = "Ricerca la lista di studenti vmporatori"
        '
        'PageLinkForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 145)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.PromptLabel)
        Me.Controls.Add(Me.ChoiceEdit)
        Me.IconOptions.Icon = CType(resources.GetObject("tp.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "tp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona il Cliente"
        DirectCast(Me.ChoiceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PromptLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChoiceEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
End Class
