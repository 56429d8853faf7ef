<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeFilterForm2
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
        Me.DateRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProductSelectorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RegionSelectorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TodayButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateRangeGroup.SuspendLayout()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ProductSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateRangeGroup
        '
        Me.DateRangeGroup.Controls.Add(Me.StartDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.StartDateLabel)
        Me.DateRangeGroup.Controls.Add(Me.EndDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.EndDateLabel)
        Me.DateRangeGroup.Location = New System.Drawing.Point(379, 12)
        Me.DateRangeGroup.Name = "grp_UltimiOrdini"
        Me.DateRangeGroup.Size = New System.Drawing.Size(131, 88)
        Me.DateRangeGroup.TabIndex = 2
        Me.DateRangeGroup.Text = "Ultimi Ordini"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(36, 53)
        Me.StartDateEdit.Name = "DEdit_Da_tta"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(79, 20)
        Me.StartDateEdit.TabIndex = 76
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StartDateLabel.Location = New System.Drawing.Point(11, 56)
        Me.StartDateLabel.Name = "lbl_Da_tta"
        Me.StartDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartDateLabel.TabIndex = 77
        Me.StartDateLabel.Text = "Da :"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(36, 27)
        Me.EndDateEdit.Name = "DEdit_A_tta"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(79, 20)
        Me.EndDateEdit.TabIndex = 74
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EndDateLabel.Location = New System.Drawing.Point(11, 30)
        Me.EndDateLabel.Name = "lbl_A_tta"
        Me.EndDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.EndDateLabel.TabIndex = 75
        Me.EndDateLabel.Text = "A :"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ProductSelectorLabel)
        Me.FilterGroup.Controls.Add(Me.ProductSelector)
        Me.FilterGroup.Controls.Add(Me.RegionSelectorLabel)
        Me.FilterGroup.Controls.Add(Me.RegionSelector)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "grp_Filtri"
        Me.FilterGroup.Size = New System.Drawing.Size(361, 129)
        Me.FilterGroup.TabIndex = 3
        Me.FilterGroup.Text = "Filtri"
        '
        'ProductSelectorLabel
        '
        Me.ProductSelectorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductSelectorLabel.Location = New System.Drawing.Point(16, 75)
        Me.ProductSelectorLabel.Name = "lbl_Stati_Fornitori"
        Me.ProductSelectorLabel.Size = New System.Drawing.Size(39, 13)
        Me.ProductSelectorLabel.TabIndex = 79
        Me.ProductSelectorLabel.Text = "Fornitori"
        '
        'ProductSelector
        '
        Me.ProductSelector.Location = New System.Drawing.Point(15, 94)
        Me.ProductSelector.Name = "cbbEdit_Stati_Fornitori"
        Me.ProductSelector.Properties.AllowMultiSelect = True
        Me.ProductSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductSelector.Properties.DropDownRows = 9
        Me.ProductSelector.Properties.SelectAllItemCaption = "(Seleziona Tutti)"
        Me.ProductSelector.Size = New System.Drawing.Size(330, 20)
        Me.ProductSelector.TabIndex = 78
        '
        'RegionSelectorLabel
        '
        Me.RegionSelectorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RegionSelectorLabel.Location = New System.Drawing.Point(16, 30)
        Me.RegionSelectorLabel.Name = "lbl_Stati_Clienti"
        Me.RegionSelectorLabel.Size = New System.Drawing.Size(61, 13)
        Me.RegionSelectorLabel.TabIndex = 77
        Me.RegionSelectorLabel.Text = "Riordino Ex."
        '
        'RegionSelector
        '
        Me.RegionSelector.Location = New System.Drawing.Point(16, 49)
        Me.RegionSelector.Name = "cbbEdit_Stati_Clienti"
        Me.RegionSelector.Properties.AllowMultiSelect = True
        Me.RegionSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionSelector.Properties.DropDownRows = 9
        Me.RegionSelector.Properties.SelectAllItemCaption = "(Seleziona Tutti)"
        Me.RegionSelector.Size = New System.Drawing.Size(330, 20)
        Me.RegionSelector.TabIndex = 76
        '
        'CopyButton
        '
        Me.CopyButton.Image = ImageResources.GetBitmap092()
        Me.CopyButton.Location = New System.Drawing.Point(226, 147)
        Me.CopyButton.Name = "sbtn_Guarda_Fornitori"
        Me.CopyButton.Size = New System.Drawing.Size(131, 32)
        Me.CopyButton.TabIndex = 85
        Me.CopyButton.Text = "Guarda ordini in lavorazione"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.GetBitmap079()
        Me.RefreshButton.Location = New System.Drawing.Point(379, 147)
        Me.RefreshButton.Name = "sbtn_AggiornaOrdiniFornitori"
        Me.RefreshButton.Size = New System.Drawing.Size(131, 32)
        Me.RefreshButton.TabIndex = 86
        Me.RefreshButton.Text = "Aggiorna ordini fornitori"
        '
        'TodayButton
        '
        Me.TodayButton.Image = ImageResources.BitmapResource001()
        Me.TodayButton.Location = New System.Drawing.Point(379, 106)
        Me.TodayButton.Name = "sbtn_SelezionaTuttiFamigliaStati"
        Me.TodayButton.Size = New System.Drawing.Size(131, 32)
        Me.TodayButton.TabIndex = 87
        Me.TodayButton.Text = "Seleziona tutti"
        '
        'DateRangeFilterForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 187)
        Me.Controls.Add(Me.TodayButton)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.DateRangeGroup)
        Me.MaximizeBox = False
        Me.Name = "DateRangeFilterForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barra Ricerca Veloce"
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateRangeGroup.ResumeLayout(False)
        Me.DateRangeGroup.PerformLayout()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ProductSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProductSelectorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RegionSelectorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TodayButton As DevExpress.XtraEditors.SimpleButton
End Class
