<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportParametersForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm))
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AllPagesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PagesDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.LabelControl()
        Me.ProductFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategoryFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstSeparatorLabel = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.MaxDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.MinDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PagesCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PagesComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdFieldCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFieldCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAzClienteTemp = New DevExpress.XtraEditors.CheckEdit()
        Me.cboAzClientiTemp = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FooterTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.AllPagesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagesComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ThirdFieldCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFieldCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFieldCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFieldCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAzClienteTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAzClientiTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Controls.Add(Me.AllPagesCheck)
        Me.CriteriaGroup.Controls.Add(Me.ShareButton)
        Me.CriteriaGroup.Controls.Add(Me.IncludeAllCheck)
        Me.CriteriaGroup.Controls.Add(Me.PagesDialogButton)
        Me.CriteriaGroup.Controls.Add(Me.ProductCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.TextEdit7)
        Me.CriteriaGroup.Controls.Add(Me.ProductFilterCombo)
        Me.CriteriaGroup.Controls.Add(Me.CategoryFilterCombo)
        Me.CriteriaGroup.Controls.Add(Me.ResetButton)
        Me.CriteriaGroup.Controls.Add(Me.FirstSeparatorLabel)
        Me.CriteriaGroup.Controls.Add(Me.lblCliente)
        Me.CriteriaGroup.Controls.Add(Me.MaxDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.MinDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.PagesCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.PagesComboBox)
        Me.CriteriaGroup.Location = New System.Drawing.Point(2, 12)
        Me.CriteriaGroup.Name = "gc_Main"
        Me.CriteriaGroup.Size = New System.Drawing.Size(457, 259)
        Me.CriteriaGroup.TabIndex = 0
        Me.CriteriaGroup.Text = "Aziende da analizzare"
        '
        'AllPagesCheck
        '
        Me.AllPagesCheck.EditValue = True
        Me.AllPagesCheck.Location = New System.Drawing.Point(95, 66)
        Me.AllPagesCheck.Name = "chkUseClient"
        Me.AllPagesCheck.Properties.Caption = "Filtri da Client"
        Me.AllPagesCheck.Size = New System.Drawing.Size(104, 19)
        Me.AllPagesCheck.TabIndex = 103
        Me.AllPagesCheck.ToolTip = "Usa le impostazioni personalizzate di questo pc"
        '
        'ShareButton
        '
        Me.ShareButton.Image = ImageResources.GetBitmap81()
        Me.ShareButton.Location = New System.Drawing.Point(304, 222)
        Me.ShareButton.Name = "btnOk"
        Me.ShareButton.Size = New System.Drawing.Size(95, 32)
        Me.ShareButton.TabIndex = 102
        Me.ShareButton.TabStop = False
        Me.ShareButton.Text = "Analizza"
        Me.ShareButton.ToolTip = "Procedi!"
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 222)
        Me.IncludeAllCheck.Name = "chkSTC"
        Me.IncludeAllCheck.Properties.Caption = "Sottraggo Fatture cl.在"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.IncludeAllCheck.TabIndex = 100
        '
        'PagesDialogButton
        '
        Me.PagesDialogButton.Image = ImageResources.GetBitmap42()
        Me.PagesDialogButton.Location = New System.Drawing.Point(373, 110)
        Me.PagesDialogButton.Name = "SimpleButton9"
        Me.PagesDialogButton.Size = New System.Drawing.Size(26, 20)
        Me.PagesDialogButton.TabIndex = 99
        Me.PagesDialogButton.TabStop = False
        Me.PagesDialogButton.ToolTip = "Seleziona canali di vendita"
        '
        'ProductCountLabel
        '
        Me.ProductCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.ProductCountLabel.Name = "TextEdit1"
        Me.ProductCountLabel.Size = New System.Drawing.Size(116, 13)
        Me.ProductCountLabel.TabIndex = 98
        Me.ProductCountLabel.Text = "Ordini cliente istituzione:"
        '
        'TextEdit7
        '
        Me.TextEdit7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TextEdit7.Location = New System.Drawing.Point(97, 136)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Size = New System.Drawing.Size(102, 13)
        Me.TextEdit7.TabIndex = 97
        Me.TextEdit7.Text = "Ordini cliente temp.:"
        '
        'ProductFilterCombo
        '
        Me.ProductFilterCombo.Location = New System.Drawing.Point(97, 196)
        Me.ProductFilterCombo.Name = "cmbAzData"
        Me.ProductFilterCombo.Properties.AllowMultiSelect = True
        Me.ProductFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductFilterCombo.Properties.DropDownRows = 9
        Me.ProductFilterCombo.Properties.SelectAllItemCaption = "<Seleziona tutto>"
        Me.ProductFilterCombo.Size = New System.Drawing.Size(302, 20)
        Me.ProductFilterCombo.TabIndex = 96
        '
        'CategoryFilterCombo
        '
        Me.CategoryFilterCombo.Location = New System.Drawing.Point(97, 154)
        Me.CategoryFilterCombo.Name = "cmbAzSchede"
        Me.CategoryFilterCombo.Properties.AllowMultiSelect = True
        Me.CategoryFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryFilterCombo.Properties.DropDownRows = 9
        Me.CategoryFilterCombo.Properties.SelectAllItemCaption = "<Seleziona tutto>"
        Me.CategoryFilterCombo.Size = New System.Drawing.Size(302, 20)
        Me.CategoryFilterCombo.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "btnAnnulla"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Annulla filtro"
        '
        'FirstSeparatorLabel
        '
        Me.FirstSeparatorLabel.AutoSize = True
        Me.FirstSeparatorLabel.Location = New System.Drawing.Point(282, 64)
        Me.FirstSeparatorLabel.Name = "lblSedeConsegn"
        Me.FirstSeparatorLabel.Size = New System.Drawing.Size(28, 13)
        Me.FirstSeparatorLabel.TabIndex = 93
        Me.FirstSeparatorLabel.Text = "Alle:"
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Location = New System.Drawing.Point(282, 38)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(26, 13)
        Me.lblCliente.TabIndex = 90
        Me.lblCliente.Text = "Dal:"
        '
        'MaxDateEdit
        '
        Me.MaxDateEdit.EditValue = Nothing
        Me.MaxDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.MaxDateEdit.Name = "txtTo"
        Me.MaxDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MaxDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MaxDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.MaxDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MaxDateEdit.Properties.EditFormat.FormatString = "d"
        Me.MaxDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MaxDateEdit.Properties.Mask.EditMask = "d"
        Me.MaxDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MaxDateEdit.Properties.ShowWeekNumbers = True
        Me.MaxDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MaxDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.MaxDateEdit.TabIndex = 92
        Me.MaxDateEdit.TabStop = False
        '
        'MinDateEdit
        '
        Me.MinDateEdit.EditValue = Nothing
        Me.MinDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.MinDateEdit.Name = "txtFrom"
        Me.MinDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MinDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MinDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.MinDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MinDateEdit.Properties.EditFormat.FormatString = "d"
        Me.MinDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.MinDateEdit.Properties.Mask.EditMask = "d"
        Me.MinDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinDateEdit.Properties.ShowWeekNumbers = True
        Me.MinDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MinDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.MinDateEdit.TabIndex = 91
        Me.MinDateEdit.TabStop = False
        '
        'PagesCountLabel
        '
        Me.PagesCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PagesCountLabel.Location = New System.Drawing.Point(97, 94)
        Me.PagesCountLabel.Name = "cntAzCliente"
        Me.PagesCountLabel.Size = New System.Drawing.Size(63, 13)
        Me.PagesCountLabel.TabIndex = 79
        Me.PagesCountLabel.Text = "Ordini cliente:"
        '
        'PagesComboBox
        '
        Me.PagesComboBox.Location = New System.Drawing.Point(97, 110)
        Me.PagesComboBox.Name = "cmbAzCliente"
        Me.PagesComboBox.Properties.AllowMultiSelect = True
        Me.PagesComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PagesComboBox.Properties.DropDownRows = 9
        Me.PagesComboBox.Properties.SelectAllItemCaption = "<Seleziona tutto>"
        Me.PagesComboBox.Size = New System.Drawing.Size(275, 20)
        Me.PagesComboBox.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(2, 402)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(111, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Annulla"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = ImageResources.GetBitmap090()
        Me.SimpleButton2.Location = New System.Drawing.Point(2, 441)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(111, 31)
        Me.SimpleButton2.TabIndex = 2
        Me.SimpleButton2.Text = "Esporta"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ThirdFieldCheck)
        Me.OptionsGroup.Controls.Add(Me.ThirdFieldCombo)
        Me.OptionsGroup.Controls.Add(Me.ThirdFieldLabel)
        Me.OptionsGroup.Controls.Add(Me.SecondFieldCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondFieldCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondFieldLabel)
        Me.OptionsGroup.Controls.Add(Me.cmbAzClienteTemp)
        Me.OptionsGroup.Controls.Add(Me.cboAzClientiTemp)
        Me.OptionsGroup.Controls.Add(Me.FirstFieldLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(2, 277)
        Me.OptionsGroup.Name = "GroupControl1"
        Me.OptionsGroup.Size = New System.Drawing.Size(457, 119)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Tutti"
        '
        'ThirdFieldCheck
        '
        Me.ThirdFieldCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdFieldCheck.Name = "cmbAzSchedeTipo"
        Me.ThirdFieldCheck.Properties.Caption = "Solo aperti"
        Me.ThirdFieldCheck.Size = New System.Drawing.Size(77, 19)
        Me.ThirdFieldCheck.TabIndex = 108
        '
        'ThirdFieldCombo
        '
        Me.ThirdFieldCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFieldCombo.Name = "cboAzSchedeTipo"
        Me.ThirdFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFieldCombo.Properties.Items.AddRange(New Object() {"Altro", "Display", "Bio Auto", "Acer New", "Consegna bancali", "Cynerex"})
        Me.ThirdFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFieldCombo.TabIndex = 106
        '
        'ThirdFieldLabel
        '
        Me.ThirdFieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdFieldLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFieldLabel.Name = "TextEdit4"
        Me.ThirdFieldLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFieldLabel.TabIndex = 107
        Me.ThirdFieldLabel.Text = "Tipo Ordini"
        '
        'SecondFieldCheck
        '
        Me.SecondFieldCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFieldCheck.Name = "cmbAzClienteIN"
        Me.SecondFieldCheck.Properties.Caption = "Solo aperti"
        Me.SecondFieldCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFieldCheck.TabIndex = 104
        '
        'SecondFieldCombo
        '
        Me.SecondFieldCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFieldCombo.Name = "cboAzClienteIN"
        Me.SecondFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFieldCombo.Properties.Items.AddRange(New Object() {"Altro", "Display", "Bio Auto", "Acer New", "Consegna bancali", "Cynerex"})
        Me.SecondFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFieldCombo.TabIndex = 100
        '
        'SecondFieldLabel
        '
        Me.SecondFieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFieldLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFieldLabel.Name = "TextEdit5"
        Me.SecondFieldLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFieldLabel.TabIndex = 101
        Me.SecondFieldLabel.Text = "In lavoro:"
        '
        'cmbAzClienteTemp
        '
        Me.cmbAzClienteTemp.Location = New System.Drawing.Point(339, 34)
        Me.cmbAzClienteTemp.Name = "cmbAzClienteTemp"
        Me.cmbAzClienteTemp.Properties.Caption = "Solo aperti"
        Me.cmbAzClienteTemp.Size = New System.Drawing.Size(77, 19)
        Me.cmbAzClienteTemp.TabIndex = 99
        '
        'cboAzClientiTemp
        '
        Me.cboAzClientiTemp.Location = New System.Drawing.Point(97, 33)
        Me.cboAzClientiTemp.Name = "cboAzClientiTemp"
        Me.cboAzClientiTemp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAzClientiTemp.Properties.Items.AddRange(New Object() {"Altro", "Display", "Bio Auto", "Acer New", "Consegna bancali", "Cynerex"})
        Me.cboAzClientiTemp.Size = New System.Drawing.Size(233, 20)
        Me.cboAzClientiTemp.TabIndex = 95
        '
        'FirstFieldLabel
        '
        Me.FirstFieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFieldLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFieldLabel.Name = "TextEdit8"
        Me.FirstFieldLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFieldLabel.TabIndex = 96
        Me.FirstFieldLabel.Text = "Temporanei:"
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.FooterTitleLabel)
        Me.FooterGroup.Controls.Add(Me.ReportNameEdit)
        Me.FooterGroup.Controls.Add(Me.BrowseButton)
        Me.FooterGroup.Location = New System.Drawing.Point(119, 402)
        Me.FooterGroup.Name = "gcFiltroData"
        Me.FooterGroup.Size = New System.Drawing.Size(340, 70)
        Me.FooterGroup.TabIndex = 12
        Me.FooterGroup.Text = "Ricerca testuale"
        '
        'FooterTitleLabel
        '
        Me.FooterTitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FooterTitleLabel.Location = New System.Drawing.Point(15, 25)
        Me.FooterTitleLabel.Name = "LabelControl4"
        Me.FooterTitleLabel.Size = New System.Drawing.Size(124, 13)
        Me.FooterTitleLabel.TabIndex = 269
        Me.FooterTitleLabel.Text = "Contenuto del contratto:"
        '
        'ReportNameEdit
        '
        Me.ReportNameEdit.Location = New System.Drawing.Point(15, 44)
        Me.ReportNameEdit.Name = "TextEdit2"
        Me.ReportNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReportNameEdit.Size = New System.Drawing.Size(292, 20)
        Me.ReportNameEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "btnEmailContratto"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "&…"
        '
        'ReportParametersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 482)
        Me.Controls.Add(Me.FooterGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParametersForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filtro analisi"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        Me.CriteriaGroup.PerformLayout()
        CType(Me.AllPagesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagesComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ThirdFieldCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFieldCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFieldCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFieldCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAzClienteTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAzClientiTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PagesCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PagesComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondFieldCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFieldCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAzClienteTemp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboAzClientiTemp As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdFieldCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFieldCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents MaxDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents MinDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProductFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CategoryFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PagesDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FooterTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllPagesCheck As DevExpress.XtraEditors.CheckEdit
End Class
