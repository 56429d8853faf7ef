<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm21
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm21))
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.QueryPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AutoSelectCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryMultiSelect = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PrimaryMultiSelect = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdIncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondIncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstIncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CommentGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CommentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CommentTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CommentMenuButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.AutoSelectCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryMultiSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryMultiSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdIncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondIncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstIncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommentGroup.SuspendLayout()
        CType(Me.CommentTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.QueryPreviewButton)
        Me.OptionsGroup.Controls.Add(Me.AutoSelectCheck)
        Me.OptionsGroup.Controls.Add(Me.PickerButton)
        Me.OptionsGroup.Controls.Add(Me.SecondaryCountLabel)
        Me.OptionsGroup.Controls.Add(Me.PrimaryCountLabel)
        Me.OptionsGroup.Controls.Add(Me.SecondaryMultiSelect)
        Me.OptionsGroup.Controls.Add(Me.PrimaryMultiSelect)
        Me.OptionsGroup.Controls.Add(Me.ResetButton)
        Me.OptionsGroup.Controls.Add(Me.EndDateLabel)
        Me.OptionsGroup.Controls.Add(Me.StartDateLabel)
        Me.OptionsGroup.Controls.Add(Me.EndDate)
        Me.OptionsGroup.Controls.Add(Me.StartDate)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 12)
        Me.OptionsGroup.Name = "GroupControl9"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 266)
        Me.OptionsGroup.TabIndex = 0
        Me.OptionsGroup.Text = "Seleziona :"
        '
        'QueryPreviewButton
        '
        Me.QueryPreviewButton.ImageOptions.Image = ImageResources.GetBitmap81()
        Me.QueryPreviewButton.Location = New System.Drawing.Point(305, 222)
        Me.QueryPreviewButton.Name = "btnOK"
        Me.QueryPreviewButton.Size = New System.Drawing.Size(94, 32)
        Me.QueryPreviewButton.TabIndex = 102
        Me.QueryPreviewButton.TabStop = False
        Me.QueryPreviewButton.Text = "Aggiorna"
        Me.QueryPreviewButton.ToolTip = "Aggiorna dati"
        '
        'AutoSelectCheck
        '
        Me.AutoSelectCheck.EditValue = True
        Me.AutoSelectCheck.Location = New System.Drawing.Point(95, 227)
        Me.AutoSelectCheck.Name = "btnDefinisci"
        Me.AutoSelectCheck.Properties.Caption = "Imposta tutto"
        Me.AutoSelectCheck.Size = New System.Drawing.Size(129, 20)
        Me.AutoSelectCheck.TabIndex = 101
        Me.AutoSelectCheck.ToolTip = "Seleziona tutto"
        '
        'PickerButton
        '
        Me.PickerButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PickerButton.Location = New System.Drawing.Point(97, 101)
        Me.PickerButton.Name = "oAllDates"
        Me.PickerButton.Size = New System.Drawing.Size(302, 29)
        Me.PickerButton.TabIndex = 99
        Me.PickerButton.TabStop = False
        Me.PickerButton.Text = "Staca questa opzione per selezionare un range temporale"
        Me.PickerButton.ToolTip = "Cliccare per selezionare un range temporale"
        '
        'SecondaryCountLabel
        '
        Me.SecondaryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondaryCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.SecondaryCountLabel.Name = "cbIdCliente"
        Me.SecondaryCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.SecondaryCountLabel.TabIndex = 98
        Me.SecondaryCountLabel.Text = "Selezionati: 0"
        '
        'PrimaryCountLabel
        '
        Me.PrimaryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PrimaryCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.PrimaryCountLabel.Name = "labTipoFatt"
        Me.PrimaryCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.PrimaryCountLabel.TabIndex = 97
        Me.PrimaryCountLabel.Text = "Selezionati: 0"
        '
        'SecondaryMultiSelect
        '
        Me.SecondaryMultiSelect.Location = New System.Drawing.Point(97, 196)
        Me.SecondaryMultiSelect.Name = "labRagSociale"
        Me.SecondaryMultiSelect.Properties.AllowMultiSelect = True
        Me.SecondaryMultiSelect.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryMultiSelect.Properties.DropDownRows = 9
        Me.SecondaryMultiSelect.Properties.SelectAllItemCaption = "Seleziona tutto"
        Me.SecondaryMultiSelect.Size = New System.Drawing.Size(302, 20)
        Me.SecondaryMultiSelect.TabIndex = 96
        '
        'PrimaryMultiSelect
        '
        Me.PrimaryMultiSelect.Location = New System.Drawing.Point(97, 154)
        Me.PrimaryMultiSelect.Name = "cbRagSociale"
        Me.PrimaryMultiSelect.Properties.AllowMultiSelect = True
        Me.PrimaryMultiSelect.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryMultiSelect.Properties.DropDownRows = 9
        Me.PrimaryMultiSelect.Properties.SelectAllItemCaption = "Seleziona tutto"
        Me.PrimaryMultiSelect.Size = New System.Drawing.Size(302, 20)
        Me.PrimaryMultiSelect.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "cbTipoFatturazione"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "A + B"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "btnCliente"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Fino"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "txtRagSociale"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "Dal :"
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(314, 61)
        Me.EndDate.Name = "txtTipoFatt"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dddd dd MMMM yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dddd dd MMMM yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "dddd dd MMMM yyyy"
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 92
        Me.EndDate.TabStop = False
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(314, 35)
        Me.StartDate.Name = "txtDataIni"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dddd dd MMMM yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dddd dd MMMM yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "dddd dd MMMM yyyy"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 91
        Me.StartDate.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 409)
        Me.PreviewButton.Name = "btnAnteprima"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Anteprima"
        '
        'SummaryButton
        '
        Me.SummaryButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.SummaryButton.Location = New System.Drawing.Point(12, 448)
        Me.SummaryButton.Name = "chkCompending"
        Me.SummaryButton.Size = New System.Drawing.Size(101, 31)
        Me.SummaryButton.TabIndex = 2
        Me.SummaryButton.Text = "Distinta"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdIncludeCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.FilterGroup.Controls.Add(Me.SecondIncludeCheck)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCombo)
        Me.FilterGroup.Controls.Add(Me.SecondFilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirstIncludeCheck)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCombo)
        Me.FilterGroup.Controls.Add(Me.FirstFilterLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 284)
        Me.FilterGroup.Name = "GroupControlFatture"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = "Stampa Fatture da data"
        '
        'ThirdIncludeCheck
        '
        Me.ThirdIncludeCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdIncludeCheck.Name = "chkComboEsigibilita"
        Me.ThirdIncludeCheck.Properties.Caption = "IVA / Versamento immediat"
        Me.ThirdIncludeCheck.Size = New System.Drawing.Size(77, 20)
        Me.ThirdIncludeCheck.TabIndex = 108
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFilterCombo.Name = "chkEsigibilita"
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {"PRIMA NOTA", "FATTURA DI SERVIZI", "FATTURA DI BENI", "AUTO FATTURE", "FATTURE STATISTICHE", "NOTE DI CREDITO"})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "LabelControl4"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = "Esigibilità :"
        '
        'SecondIncludeCheck
        '
        Me.SecondIncludeCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondIncludeCheck.Name = "chkComboModPagamento"
        Me.SecondIncludeCheck.Properties.Caption = "IVA / Versamento immediat"
        Me.SecondIncludeCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondIncludeCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = "LabelControl1_"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {"PRIMA NOTA", "FATTURA DI SERVIZI", "FATTURA DI BENI", "AUTO FATTURE", "FATTURE STATISTICHE", "NOTE DI CREDITO"})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "labelSelectedTipiFatt"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "Societa :"
        '
        'FirstIncludeCheck
        '
        Me.FirstIncludeCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstIncludeCheck.Name = "cbIdFatt"
        Me.FirstIncludeCheck.Properties.Caption = "IVA / Versamento immediat"
        Me.FirstIncludeCheck.Size = New System.Drawing.Size(77, 20)
        Me.FirstIncludeCheck.TabIndex = 99
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstFilterCombo.Name = "txtDataFatt"
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {"PRIMA NOTA", "FATTURA DI SERVIZI", "FATTURA DI BENI", "AUTO FATTURE", "FATTURE STATISTICHE", "NOTE DI CREDITO"})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = "labIdFatt"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = "ID Fattura"
        '
        'CommentGroup
        '
        Me.CommentGroup.Controls.Add(Me.CommentLabel)
        Me.CommentGroup.Controls.Add(Me.CommentTextBox)
        Me.CommentGroup.Controls.Add(Me.CommentMenuButton)
        Me.CommentGroup.Location = New System.Drawing.Point(119, 410)
        Me.CommentGroup.Name = "GroupControlSmistamentoFatture"
        Me.CommentGroup.Size = New System.Drawing.Size(340, 70)
        Me.CommentGroup.TabIndex = 12
        Me.CommentGroup.Text = "Imposta Rappresentazione PDF"
        '
        'CommentLabel
        '
        Me.CommentLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CommentLabel.Location = New System.Drawing.Point(15, 25)
        Me.CommentLabel.Name = "labelPrintingArea"
        Me.CommentLabel.Size = New System.Drawing.Size(124, 13)
        Me.CommentLabel.TabIndex = 269
        Me.CommentLabel.Text = "Selezionati per la stampa"
        '
        'CommentTextBox
        '
        Me.CommentTextBox.Location = New System.Drawing.Point(15, 44)
        Me.CommentTextBox.Name = "cbRecapito"
        Me.CommentTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.CommentTextBox.Size = New System.Drawing.Size(292, 20)
        Me.CommentTextBox.TabIndex = 267
        '
        'CommentMenuButton
        '
        Me.CommentMenuButton.Location = New System.Drawing.Point(307, 44)
        Me.CommentMenuButton.Name = "findPanel"
        Me.CommentMenuButton.Size = New System.Drawing.Size(23, 19)
        Me.CommentMenuButton.TabIndex = 268
        Me.CommentMenuButton.Text = ""
        '
        'ReportFilterForm21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 492)
        Me.Controls.Add(Me.CommentGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.SummaryButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("pe.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm21"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Area stampa fatture"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.AutoSelectCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryMultiSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryMultiSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdIncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondIncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstIncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommentGroup.ResumeLayout(False)
        Me.CommentGroup.PerformLayout()
        CType(Me.CommentTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondIncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstIncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdIncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SecondaryMultiSelect As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents PrimaryMultiSelect As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SecondaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AutoSelectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CommentGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CommentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CommentTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommentMenuButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QueryPreviewButton As DevExpress.XtraEditors.SimpleButton
End Class
