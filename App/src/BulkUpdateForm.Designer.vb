<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BulkUpdateForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Il Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.InsertGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.InsertButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UpdateGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UpperLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.UpperLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LowerLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LowerLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.InsertGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InsertGroup.SuspendLayout()
        CType(Me.SecondaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpdateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UpdateGroup.SuspendLayout()
        CType(Me.UpperLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LowerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InsertGroup
        '
        Me.InsertGroup.Controls.Add(Me.InsertButton)
        Me.InsertGroup.Controls.Add(Me.PrimaryLookup)
        Me.InsertGroup.Controls.Add(Me.PrimaryLabel)
        Me.InsertGroup.Controls.Add(Me.SecondaryLookup)
        Me.InsertGroup.Controls.Add(Me.SecondaryLabel)
        Me.InsertGroup.Location = New System.Drawing.Point(2, 21)
        Me.InsertGroup.Name = "GroupControl1"
        Me.InsertGroup.Size = New System.Drawing.Size(370, 148)
        Me.InsertGroup.TabIndex = 0
        Me.InsertGroup.Text = "Brand"
        '
        'SecondaryLookup
        '
        Me.SecondaryLookup.Location = New System.Drawing.Point(18, 91)
        Me.SecondaryLookup.Name = "LookUpEdit1"
        Me.SecondaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryLookup.Properties.DropDownRows = 10
        Me.SecondaryLookup.Properties.NullText = String.Empty
        Me.SecondaryLookup.Size = New System.Drawing.Size(332, 20)
        Me.SecondaryLookup.TabIndex = 26
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondaryLabel.Location = New System.Drawing.Point(18, 72)
        Me.SecondaryLabel.Name = "LabelControl2"
        Me.SecondaryLabel.Size = New System.Drawing.Size(82, 13)
        Me.SecondaryLabel.TabIndex = 25
        Me.SecondaryLabel.Text = "Nuovo gruppo"
        '
        'PrimaryLabel
        '
        Me.PrimaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PrimaryLabel.Location = New System.Drawing.Point(18, 28)
        Me.PrimaryLabel.Name = "LabelControl1"
        Me.PrimaryLabel.Size = New System.Drawing.Size(115, 13)
        Me.PrimaryLabel.TabIndex = 99
        Me.PrimaryLabel.Text = "Applica al gruppo web"
        '
        'PrimaryLookup
        '
        Me.PrimaryLookup.Location = New System.Drawing.Point(18, 46)
        Me.PrimaryLookup.Name = "LookUpEdit2"
        Me.PrimaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookup.Properties.DropDownRows = 10
        Me.PrimaryLookup.Properties.NullText = String.Empty
        Me.PrimaryLookup.Size = New System.Drawing.Size(332, 20)
        Me.PrimaryLookup.TabIndex = 100
        '
        'InsertButton
        '
        Me.InsertButton.Image = ImageResources.GetBitmap1164()
        Me.InsertButton.Location = New System.Drawing.Point(218, 117)
        Me.InsertButton.Name = "SimpleButton1"
        Me.InsertButton.Size = New System.Drawing.Size(132, 28)
        Me.InsertButton.TabIndex = 101
        Me.InsertButton.Text = "Salva"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(34, 2)
        Me.WarningLabel.Name = "LabelControl3"
        Me.WarningLabel.Size = New System.Drawing.Size(292, 13)
        Me.WarningLabel.TabIndex = 1
        Me.WarningLabel.Text = "ATTENZIONE se cambi nome brand rivedi i prodotti associati"
        '
        'UpdateGroup
        '
        Me.UpdateGroup.Controls.Add(Me.LowerLookup)
        Me.UpdateGroup.Controls.Add(Me.LowerLabel)
        Me.UpdateGroup.Controls.Add(Me.ApplyButton)
        Me.UpdateGroup.Controls.Add(Me.UpperLookup)
        Me.UpdateGroup.Controls.Add(Me.UpperLabel)
        Me.UpdateGroup.Location = New System.Drawing.Point(2, 175)
        Me.UpdateGroup.Name = "GroupControl2"
        Me.UpdateGroup.Size = New System.Drawing.Size(370, 148)
        Me.UpdateGroup.TabIndex = 2
        Me.UpdateGroup.Text = "Tags"
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.GetBitmap1164()
        Me.ApplyButton.Location = New System.Drawing.Point(218, 115)
        Me.ApplyButton.Name = "SimpleButton3"
        Me.ApplyButton.Size = New System.Drawing.Size(132, 28)
        Me.ApplyButton.TabIndex = 101
        Me.ApplyButton.Text = "Salva"
        '
        'UpperLookup
        '
        Me.UpperLookup.Location = New System.Drawing.Point(18, 44)
        Me.UpperLookup.Name = "LookUpEdit3"
        Me.UpperLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UpperLookup.Properties.DropDownRows = 10
        Me.UpperLookup.Properties.NullText = String.Empty
        Me.UpperLookup.Size = New System.Drawing.Size(332, 20)
        Me.UpperLookup.TabIndex = 100
        '
        'UpperLabel
        '
        Me.UpperLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UpperLabel.Location = New System.Drawing.Point(18, 26)
        Me.UpperLabel.Name = "LabelControl5"
        Me.UpperLabel.Size = New System.Drawing.Size(136, 13)
        Me.UpperLabel.TabIndex = 99
        Me.UpperLabel.Text = "Applica al tag gruppo web"
        '
        'LowerLookup
        '
        Me.LowerLookup.Location = New System.Drawing.Point(18, 89)
        Me.LowerLookup.Name = "LookUpEdit4"
        Me.LowerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LowerLookup.Properties.DropDownRows = 10
        Me.LowerLookup.Properties.NullText = String.Empty
        Me.LowerLookup.Size = New System.Drawing.Size(332, 20)
        Me.LowerLookup.TabIndex = 103
        '
        'LowerLabel
        '
        Me.LowerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LowerLabel.Location = New System.Drawing.Point(18, 71)
        Me.LowerLabel.Name = "LabelControl4"
        Me.LowerLabel.Size = New System.Drawing.Size(128, 13)
        Me.LowerLabel.TabIndex = 102
        Me.LowerLabel.Text = "Applica al nuovo tag web"
        '
        'BulkUpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 335)
        Me.Controls.Add(Me.UpdateGroup)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.InsertGroup)
        Me.MaximizeBox = False
        Me.Name = "aes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WebGroup"
        CType(Me.InsertGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InsertGroup.ResumeLayout(False)
        Me.InsertGroup.PerformLayout()
        CType(Me.SecondaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpdateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UpdateGroup.ResumeLayout(False)
        Me.UpdateGroup.PerformLayout()
        CType(Me.UpperLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LowerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents InsertGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InsertButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UpdateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LowerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UpperLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LowerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UpperLabel As DevExpress.XtraEditors.LabelControl
End Class
