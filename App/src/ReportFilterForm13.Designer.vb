<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm13
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm13))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.WarehouseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SortDescendingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SortFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterPickButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StockProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateGroup.SuspendLayout()
        CType(Me.SortDescendingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortFieldCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraOptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExtraOptionsGroup.SuspendLayout()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.StockProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.IncludeCheck)
        Me.FilterGroup.Controls.Add(Me.WarehouseButton)
        Me.FilterGroup.Controls.Add(Me.SelectionCountLabel)
        Me.FilterGroup.Controls.Add(Me.CategoryCombo)
        Me.FilterGroup.Controls.Add(Me.RefreshButton)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDate)
        Me.FilterGroup.Controls.Add(Me.StartDate)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 195)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Selezione informazione da stampare"
        '
        'IncludeCheck
        '
        Me.IncludeCheck.EditValue = True
        Me.IncludeCheck.Location = New System.Drawing.Point(95, 162)
        Me.IncludeCheck.Name = "IncludeCheck"
        Me.IncludeCheck.Properties.AutoWidth = True
        Me.IncludeCheck.Properties.Caption = "Visualizza i figli del magazzino (nel caso di stampa singolo magazzino)"
        Me.IncludeCheck.Size = New System.Drawing.Size(269, 19)
        Me.IncludeCheck.TabIndex = 102
        Me.IncludeCheck.ToolTip = "Con questa selezione attivata, il magazzino selezionato avrà incluso anche i ram" &
    "i sottostanti"
        '
        'WarehouseButton
        '
        Me.WarehouseButton.Image = ImageResources.GetBitmap42()
        Me.WarehouseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.WarehouseButton.Location = New System.Drawing.Point(97, 87)
        Me.WarehouseButton.Name = "WarehouseButton"
        Me.WarehouseButton.Size = New System.Drawing.Size(302, 25)
        Me.WarehouseButton.TabIndex = 99
        Me.WarehouseButton.TabStop = False
        Me.WarehouseButton.Text = "Seleziona Magazzino"
        '
        'SelectionCountLabel
        '
        Me.SelectionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SelectionCountLabel.Location = New System.Drawing.Point(97, 118)
        Me.SelectionCountLabel.Name = "SelectionCountLabel"
        Me.SelectionCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.SelectionCountLabel.TabIndex = 97
        Me.SelectionCountLabel.Text = "Seleziona i fornitori..."
        '
        'CategoryCombo
        '
        Me.CategoryCombo.Location = New System.Drawing.Point(97, 136)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.Properties.AllowMultiSelect = True
        Me.CategoryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryCombo.Properties.DropDownRows = 12
        Me.CategoryCombo.Properties.SelectAllItemCaption = "Seleziona tutti i fornitori"
        Me.CategoryCombo.Size = New System.Drawing.Size(302, 20)
        Me.CategoryCombo.TabIndex = 95
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(97, 38)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(84, 22)
        Me.RefreshButton.TabIndex = 94
        Me.RefreshButton.Text = "Aggiorna"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Alle:"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "Dal:"
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(314, 61)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.DisplayFormat.FormatString = "d"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "d"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "d"
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 92
        Me.EndDate.TabStop = False
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(314, 35)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "d"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "d"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "d"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 91
        Me.StartDate.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 280)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Anteprima"
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.GetBitmap090()
        Me.CloseButton.Location = New System.Drawing.Point(12, 319)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(101, 31)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Apri Tabella"
        '
        'DateGroup
        '
        Me.DateGroup.Controls.Add(Me.SortDescendingCheck)
        Me.DateGroup.Controls.Add(Me.SortFieldCombo)
        Me.DateGroup.Controls.Add(Me.SortLabel)
        Me.DateGroup.Location = New System.Drawing.Point(12, 213)
        Me.DateGroup.Name = "DateGroup"
        Me.DateGroup.Size = New System.Drawing.Size(447, 61)
        Me.DateGroup.TabIndex = 10
        Me.DateGroup.Text = "Ordinamento"
        '
        'SortDescendingCheck
        '
        Me.SortDescendingCheck.Location = New System.Drawing.Point(339, 34)
        Me.SortDescendingCheck.Name = "SortDescendingCheck"
        Me.SortDescendingCheck.Properties.Caption = "Discendente"
        Me.SortDescendingCheck.Size = New System.Drawing.Size(77, 19)
        Me.SortDescendingCheck.TabIndex = 99
        '
        'SortFieldCombo
        '
        Me.SortFieldCombo.Location = New System.Drawing.Point(97, 33)
        Me.SortFieldCombo.Name = "SortFieldCombo"
        Me.SortFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortFieldCombo.Properties.Items.AddRange(New Object() {"Codice", "Descrizione", CallerVerifier.GetString2(-1144231946), "Quantita", "Costo Medio", "Valore Medio"})
        Me.SortFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.SortFieldCombo.TabIndex = 95
        '
        'SortLabel
        '
        Me.SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SortLabel.Location = New System.Drawing.Point(13, 36)
        Me.SortLabel.Name = "SortLabel"
        Me.SortLabel.Size = New System.Drawing.Size(54, 13)
        Me.SortLabel.TabIndex = 96
        Me.SortLabel.Text = "Ordinamento"
        '
        'ExtraOptionsGroup
        '
        Me.ExtraOptionsGroup.Controls.Add(Me.FilterLabel)
        Me.ExtraOptionsGroup.Controls.Add(Me.FilterTextEdit)
        Me.ExtraOptionsGroup.Controls.Add(Me.FilterPickButton)
        Me.ExtraOptionsGroup.Location = New System.Drawing.Point(119, 281)
        Me.ExtraOptionsGroup.Name = "ExtraOptionsGroup"
        Me.ExtraOptionsGroup.Size = New System.Drawing.Size(340, 70)
        Me.ExtraOptionsGroup.TabIndex = 12
        Me.ExtraOptionsGroup.Text = "Filtro sul campo descrizione"
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(15, 25)
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLabel.Size = New System.Drawing.Size(124, 13)
        Me.FilterLabel.TabIndex = 269
        Me.FilterLabel.Text = "Descrizione contiene (*):"
        '
        'FilterTextEdit
        '
        Me.FilterTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.FilterTextEdit.Name = "FilterTextEdit"
        Me.FilterTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.FilterTextEdit.TabIndex = 267
        '
        'FilterPickButton
        '
        Me.FilterPickButton.Location = New System.Drawing.Point(307, 44)
        Me.FilterPickButton.Name = "FilterPickButton"
        Me.FilterPickButton.Size = New System.Drawing.Size(23, 19)
        Me.FilterPickButton.TabIndex = 268
        Me.FilterPickButton.Text = "↵"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.StockProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(12, 357)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(447, 68)
        Me.ProgressGroup.TabIndex = 139
        Me.ProgressGroup.Text = "Progresso"
        '
        'StockProgressBar
        '
        Me.StockProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.StockProgressBar.Name = "StockProgressBar"
        Me.StockProgressBar.Properties.ShowTitle = True
        Me.StockProgressBar.Properties.Step = 1
        Me.StockProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.StockProgressBar.TabIndex = 115
        '
        'ReportFilterForm13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 430)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.ExtraOptionsGroup)
        Me.Controls.Add(Me.DateGroup)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm13"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Magazzini - Lista prodotti in stock"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateGroup.ResumeLayout(False)
        Me.DateGroup.PerformLayout()
        CType(Me.SortDescendingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortFieldCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraOptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExtraOptionsGroup.ResumeLayout(False)
        Me.ExtraOptionsGroup.PerformLayout()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.StockProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SortDescendingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortFieldCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CategoryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarehouseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterPickButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StockProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
