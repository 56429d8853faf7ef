<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ModeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FieldsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFieldEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondFieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFieldEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FieldsGroup.SuspendLayout()
        CType(Me.FirstFieldEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFieldEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.HintLabel)
        Me.DetailsGroup.Controls.Add(Me.OptionCheck)
        Me.DetailsGroup.Controls.Add(Me.StartDateEdit)
        Me.DetailsGroup.Controls.Add(Me.ModeCombo)
        Me.DetailsGroup.Controls.Add(Me.ModeLabel)
        Me.DetailsGroup.Controls.Add(Me.CountLabel)
        Me.DetailsGroup.Controls.Add(Me.ItemsCombo)
        Me.DetailsGroup.Location = New System.Drawing.Point(16, 163)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(403, 122)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.Text = "Esportazione"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(179, 36)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(89, 13)
        Me.HintLabel.TabIndex = 304
        Me.HintLabel.Text = "Seleziona data :"
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(302, 86)
        Me.OptionCheck.Name = "OptionCheck"
        Me.OptionCheck.Properties.Caption = "CSV"
        Me.OptionCheck.Size = New System.Drawing.Size(77, 19)
        Me.OptionCheck.TabIndex = 112
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(274, 33)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(90, 20)
        Me.StartDateEdit.TabIndex = 303
        Me.StartDateEdit.TabStop = False
        '
        'ModeCombo
        '
        Me.ModeCombo.Location = New System.Drawing.Point(89, 85)
        Me.ModeCombo.Name = "ModeCombo"
        Me.ModeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeCombo.Properties.Items.AddRange(New Object() {"In colonna", "In riga"})
        Me.ModeCombo.Size = New System.Drawing.Size(207, 20)
        Me.ModeCombo.TabIndex = 110
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(8, 88)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(55, 13)
        Me.ModeLabel.TabIndex = 111
        Me.ModeLabel.Text = "Orientazione"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountLabel.Location = New System.Drawing.Point(8, 62)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(20, 13)
        Me.CountLabel.TabIndex = 109
        Me.CountLabel.Text = "Serie"
        '
        'ItemsCombo
        '
        Me.ItemsCombo.Location = New System.Drawing.Point(89, 59)
        Me.ItemsCombo.Name = "ItemsCombo"
        Me.ItemsCombo.Properties.AllowMultiSelect = True
        Me.ItemsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsCombo.Properties.DropDownRows = 14
        Me.ItemsCombo.Properties.SelectAllItemCaption = "(Seleziona tutto)"
        Me.ItemsCombo.Size = New System.Drawing.Size(275, 20)
        Me.ItemsCombo.TabIndex = 108
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.InfoLabel.Location = New System.Drawing.Point(339, 15)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(40, 13)
        Me.InfoLabel.TabIndex = 113
        Me.InfoLabel.Text = "codItem"
        '
        'FieldsGroup
        '
        Me.FieldsGroup.Controls.Add(Me.FromLabel)
        Me.FieldsGroup.Controls.Add(Me.FirstFieldEdit)
        Me.FieldsGroup.Controls.Add(Me.SecondFieldLabel)
        Me.FieldsGroup.Controls.Add(Me.SecondFieldEdit)
        Me.FieldsGroup.Location = New System.Drawing.Point(109, 60)
        Me.FieldsGroup.Name = "FieldsGroup"
        Me.FieldsGroup.Size = New System.Drawing.Size(225, 97)
        Me.FieldsGroup.TabIndex = 113
        Me.FieldsGroup.Text = "Valori analisi"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FromLabel.Location = New System.Drawing.Point(13, 37)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(19, 13)
        Me.FromLabel.TabIndex = 101
        Me.FromLabel.Text = "Da :"
        '
        'FirstFieldEdit
        '
        Me.FirstFieldEdit.Location = New System.Drawing.Point(49, 59)
        Me.FirstFieldEdit.Name = "FirstFieldEdit"
        Me.FirstFieldEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstFieldEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FirstFieldEdit.Size = New System.Drawing.Size(142, 20)
        Me.FirstFieldEdit.TabIndex = 104
        '
        'SecondFieldLabel
        '
        Me.SecondFieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondFieldLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFieldLabel.Name = "SecondFieldLabel"
        Me.SecondFieldLabel.Size = New System.Drawing.Size(21, 13)
        Me.SecondFieldLabel.TabIndex = 102
        Me.SecondFieldLabel.Text = "A :"
        '
        'SecondFieldEdit
        '
        Me.SecondFieldEdit.Location = New System.Drawing.Point(49, 34)
        Me.SecondFieldEdit.Name = "SecondFieldEdit"
        Me.SecondFieldEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondFieldEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondFieldEdit.Size = New System.Drawing.Size(142, 20)
        Me.SecondFieldEdit.TabIndex = 103
        '
        'SourceLookup
        '
        Me.SourceLookup.Location = New System.Drawing.Point(15, 34)
        Me.SourceLookup.Name = "SourceLookup"
        Me.SourceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookup.Properties.NullText = String.Empty
        Me.SourceLookup.Size = New System.Drawing.Size(402, 20)
        Me.SourceLookup.TabIndex = 110
        Me.SourceLookup.ToolTip = "SELEZIONARE UN PRODOTTO"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(15, 15)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(52, 13)
        Me.TitleLabel.TabIndex = 109
        Me.TitleLabel.Text = "Prodotto :"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.GetBitmap1155()
        Me.DeleteButton.Location = New System.Drawing.Point(122, 291)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(145, 26)
        Me.DeleteButton.TabIndex = 300
        Me.DeleteButton.Text = "Solo aggiornamento"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.BitmapResource024()
        Me.PreviewButton.Location = New System.Drawing.Point(273, 291)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(145, 26)
        Me.PreviewButton.TabIndex = 301
        Me.PreviewButton.Text = "Aggiornamento ed esportazione"
        '
        'ReportButton
        '
        Me.ReportButton.Image = ImageResources.GetBitmap090()
        Me.ReportButton.Location = New System.Drawing.Point(15, 291)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(101, 26)
        Me.ReportButton.TabIndex = 302
        Me.ReportButton.Text = "Struttura tabella"
        '
        'ReportSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 323)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.FieldsGroup)
        Me.Controls.Add(Me.ReportButton)
        Me.Controls.Add(Me.SourceLookup)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.DetailsGroup)
        Me.MaximizeBox = False
        Me.Name = "ReportSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report delle soluzioni - {#PRODUCT_INFO#}"
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FieldsGroup.ResumeLayout(False)
        Me.FieldsGroup.PerformLayout()
        CType(Me.FirstFieldEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFieldEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ModeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FieldsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFieldEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondFieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondFieldEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
End Class
