<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm2))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HeaderCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TypeCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.GroupList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionLabelA = New System.Windows.Forms.Label()
        Me.OptionLabelB = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusClearButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.HeaderCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.HeaderCheck)
        Me.MainGroup.Controls.Add(Me.DetailsButton)
        Me.MainGroup.Controls.Add(Me.IncludeCheck)
        Me.MainGroup.Controls.Add(Me.PickerButton)
        Me.MainGroup.Controls.Add(Me.TypeCountLabel)
        Me.MainGroup.Controls.Add(Me.GroupCountLabel)
        Me.MainGroup.Controls.Add(Me.TypeList)
        Me.MainGroup.Controls.Add(Me.GroupList)
        Me.MainGroup.Controls.Add(Me.ResetButton)
        Me.MainGroup.Controls.Add(Me.OptionLabelA)
        Me.MainGroup.Controls.Add(Me.OptionLabelB)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Controls.Add(Me.CountLabel)
        Me.MainGroup.Controls.Add(Me.PageSelector)
        Me.MainGroup.Location = New System.Drawing.Point(14, 15)
        Me.MainGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(521, 319)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Filtri Report"
        '
        'HeaderCheck
        '
        Me.HeaderCheck.EditValue = True
        Me.HeaderCheck.Location = New System.Drawing.Point(111, 85)
        Me.HeaderCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HeaderCheck.Name = "HeaderCheck"
        Me.HeaderCheck.Properties.Caption = "Storico"
        Me.HeaderCheck.Size = New System.Drawing.Size(121, 24)
        Me.HeaderCheck.TabIndex = 102
        Me.HeaderCheck.ToolTip = "Attivare per visualizzare lo storico delle modifiche"
        '
        'DetailsButton
        '
        Me.DetailsButton.ImageOptions.Image = ImageResources.GetBitmap81()
        Me.DetailsButton.Location = New System.Drawing.Point(355, 273)
        Me.DetailsButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsButton.Name = "DetailsButton"
        Me.DetailsButton.Size = New System.Drawing.Size(111, 39)
        Me.DetailsButton.TabIndex = 101
        Me.DetailsButton.TabStop = False
        Me.DetailsButton.Text = "&Analisi dati"
        Me.DetailsButton.ToolTip = "Apre riquadro ottimizzazione analisi"
        '
        'IncludeCheck
        '
        Me.IncludeCheck.EditValue = True
        Me.IncludeCheck.Location = New System.Drawing.Point(111, 273)
        Me.IncludeCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IncludeCheck.Name = "IncludeCheck"
        Me.IncludeCheck.Properties.Caption = "Only Valid"
        Me.IncludeCheck.Size = New System.Drawing.Size(150, 24)
        Me.IncludeCheck.TabIndex = 100
        '
        'PickerButton
        '
        Me.PickerButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PickerButton.Location = New System.Drawing.Point(435, 135)
        Me.PickerButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PickerButton.Name = "PickerButton"
        Me.PickerButton.Size = New System.Drawing.Size(30, 25)
        Me.PickerButton.TabIndex = 99
        Me.PickerButton.TabStop = False
        Me.PickerButton.ToolTip = "Visualizza finestra selezione"
        '
        'TypeCountLabel
        '
        Me.TypeCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TypeCountLabel.Location = New System.Drawing.Point(113, 222)
        Me.TypeCountLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TypeCountLabel.Name = "TypeCountLabel"
        Me.TypeCountLabel.Size = New System.Drawing.Size(142, 16)
        Me.TypeCountLabel.TabIndex = 98
        Me.TypeCountLabel.Text = "Fornitori - Clienti"
        '
        'GroupCountLabel
        '
        Me.GroupCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GroupCountLabel.Location = New System.Drawing.Point(113, 167)
        Me.GroupCountLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupCountLabel.Name = "GroupCountLabel"
        Me.GroupCountLabel.Size = New System.Drawing.Size(135, 16)
        Me.GroupCountLabel.TabIndex = 97
        Me.GroupCountLabel.Text = "Origine ordine"
        '
        'TypeList
        '
        Me.TypeList.Location = New System.Drawing.Point(113, 241)
        Me.TypeList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TypeList.Name = "TypeList"
        Me.TypeList.Properties.AllowMultiSelect = True
        Me.TypeList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeList.Properties.DropDownRows = 9
        Me.TypeList.Properties.SelectAllItemCaption = "Seleziona tutti"
        Me.TypeList.Size = New System.Drawing.Size(352, 22)
        Me.TypeList.TabIndex = 96
        '
        'GroupList
        '
        Me.GroupList.Location = New System.Drawing.Point(113, 190)
        Me.GroupList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupList.Name = "GroupList"
        Me.GroupList.Properties.AllowMultiSelect = True
        Me.GroupList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupList.Properties.DropDownRows = 9
        Me.GroupList.Properties.SelectAllItemCaption = "Seleziona tutti"
        Me.GroupList.Size = New System.Drawing.Size(352, 22)
        Me.GroupList.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(113, 47)
        Me.ResetButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(98, 27)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Data di:"
        '
        'OptionLabelA
        '
        Me.OptionLabelA.AutoSize = True
        Me.OptionLabelA.Location = New System.Drawing.Point(329, 79)
        Me.OptionLabelA.Name = "OptionLabelA"
        Me.OptionLabelA.Size = New System.Drawing.Size(34, 17)
        Me.OptionLabelA.TabIndex = 93
        Me.OptionLabelA.Text = "Data"
        '
        'OptionLabelB
        '
        Me.OptionLabelB.AutoSize = True
        Me.OptionLabelB.Location = New System.Drawing.Point(329, 47)
        Me.OptionLabelB.Name = "OptionLabelB"
        Me.OptionLabelB.Size = New System.Drawing.Size(32, 17)
        Me.OptionLabelB.TabIndex = 90
        Me.OptionLabelB.Text = "Ora:"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(366, 75)
        Me.EndDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(99, 22)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(366, 43)
        Me.StartDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(99, 22)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CountLabel.Location = New System.Drawing.Point(113, 116)
        Me.CountLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(98, 16)
        Me.CountLabel.TabIndex = 79
        Me.CountLabel.Text = "Validita Rettifica:"
        '
        'PageSelector
        '
        Me.PageSelector.Location = New System.Drawing.Point(113, 135)
        Me.PageSelector.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageSelector.Name = "PageSelector"
        Me.PageSelector.Properties.AllowMultiSelect = True
        Me.PageSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageSelector.Properties.DropDownRows = 9
        Me.PageSelector.Properties.SelectAllItemCaption = "Seleziona tutti"
        Me.PageSelector.Size = New System.Drawing.Size(321, 22)
        Me.PageSelector.TabIndex = 78
        '
        'ReportButton
        '
        Me.ReportButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ReportButton.Location = New System.Drawing.Point(14, 495)
        Me.ReportButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(118, 38)
        Me.ReportButton.TabIndex = 1
        Me.ReportButton.Text = "&Rettifica dati"
        '
        'MailButton
        '
        Me.MailButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.MailButton.Location = New System.Drawing.Point(14, 543)
        Me.MailButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MailButton.Name = "MailButton"
        Me.MailButton.Size = New System.Drawing.Size(118, 38)
        Me.MailButton.TabIndex = 2
        Me.MailButton.Text = "&Visualizza dati"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdLabel)
        Me.FilterGroup.Controls.Add(Me.SecondCheck)
        Me.FilterGroup.Controls.Add(Me.SecondCombo)
        Me.FilterGroup.Controls.Add(Me.SecondLabel)
        Me.FilterGroup.Controls.Add(Me.FirstCheck)
        Me.FilterGroup.Controls.Add(Me.FirstCombo)
        Me.FilterGroup.Controls.Add(Me.FirstLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(14, 341)
        Me.FilterGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(521, 146)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = "Filtri Prodotti"
        '
        'ThirdCheck
        '
        Me.ThirdCheck.Location = New System.Drawing.Point(395, 107)
        Me.ThirdCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdCheck.Name = "ThirdCheck"
        Me.ThirdCheck.Properties.Caption = "NOT"
        Me.ThirdCheck.Size = New System.Drawing.Size(90, 24)
        Me.ThirdCheck.TabIndex = 108
        '
        'ThirdCombo
        '
        Me.ThirdCombo.Location = New System.Drawing.Point(113, 105)
        Me.ThirdCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdCombo.Name = "ThirdCombo"
        Me.ThirdCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdCombo.Properties.Items.AddRange(New Object() {"SI", "Rettificato positivamente", "Non rettificato", "Rettificato negativamente", "", "", ""})
        Me.ThirdCombo.Size = New System.Drawing.Size(272, 22)
        Me.ThirdCombo.TabIndex = 106
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdLabel.Location = New System.Drawing.Point(15, 108)
        Me.ThirdLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(64, 16)
        Me.ThirdLabel.TabIndex = 107
        Me.ThirdLabel.Text = "Rettifica:"
        '
        'SecondCheck
        '
        Me.SecondCheck.Location = New System.Drawing.Point(395, 75)
        Me.SecondCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondCheck.Name = "SecondCheck"
        Me.SecondCheck.Properties.Caption = "NOT"
        Me.SecondCheck.Size = New System.Drawing.Size(90, 24)
        Me.SecondCheck.TabIndex = 104
        '
        'SecondCombo
        '
        Me.SecondCombo.Location = New System.Drawing.Point(113, 73)
        Me.SecondCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondCombo.Name = "SecondCombo"
        Me.SecondCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondCombo.Properties.Items.AddRange(New Object() {"SI", "Rettificato positivamente", "Non rettificato", "Rettificato negativamente", "", "", ""})
        Me.SecondCombo.Size = New System.Drawing.Size(272, 22)
        Me.SecondCombo.TabIndex = 100
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondLabel.Location = New System.Drawing.Point(15, 76)
        Me.SecondLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(64, 16)
        Me.SecondLabel.TabIndex = 101
        Me.SecondLabel.Text = "Superam.:"
        '
        'FirstCheck
        '
        Me.FirstCheck.Location = New System.Drawing.Point(395, 42)
        Me.FirstCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstCheck.Name = "FirstCheck"
        Me.FirstCheck.Properties.Caption = "NOT"
        Me.FirstCheck.Size = New System.Drawing.Size(90, 24)
        Me.FirstCheck.TabIndex = 99
        '
        'FirstCombo
        '
        Me.FirstCombo.Location = New System.Drawing.Point(113, 41)
        Me.FirstCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstCombo.Name = "FirstCombo"
        Me.FirstCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstCombo.Properties.Items.AddRange(New Object() {"SI", "Rettificato positivamente", "Non rettificato", "Rettificato negativamente", "", "", ""})
        Me.FirstCombo.Size = New System.Drawing.Size(272, 22)
        Me.FirstCombo.TabIndex = 95
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstLabel.Location = New System.Drawing.Point(15, 44)
        Me.FirstLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(64, 16)
        Me.FirstLabel.TabIndex = 96
        Me.FirstLabel.Text = "Acquistab.:"
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.FooterLabel)
        Me.FooterGroup.Controls.Add(Me.StatusEdit)
        Me.FooterGroup.Controls.Add(Me.StatusClearButton)
        Me.FooterGroup.Location = New System.Drawing.Point(139, 495)
        Me.FooterGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FooterGroup.Name = "FooterGroup"
        Me.FooterGroup.Size = New System.Drawing.Size(397, 86)
        Me.FooterGroup.TabIndex = 12
        Me.FooterGroup.Text = "Ricerca"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FooterLabel.Location = New System.Drawing.Point(17, 31)
        Me.FooterLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(148, 16)
        Me.FooterLabel.TabIndex = 269
        Me.FooterLabel.Text = "oggetto della ricerca:"
        '
        'StatusEdit
        '
        Me.StatusEdit.Location = New System.Drawing.Point(17, 54)
        Me.StatusEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusEdit.Name = "StatusEdit"
        Me.StatusEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusEdit.Size = New System.Drawing.Size(341, 22)
        Me.StatusEdit.TabIndex = 267
        '
        'StatusClearButton
        '
        Me.StatusClearButton.Location = New System.Drawing.Point(358, 54)
        Me.StatusClearButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusClearButton.Name = "StatusClearButton"
        Me.StatusClearButton.Size = New System.Drawing.Size(27, 23)
        Me.StatusClearButton.TabIndex = 268
        Me.StatusClearButton.Text = "->"
        '
        'ReportFilterForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 593)
        Me.Controls.Add(Me.FooterGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.MailButton)
        Me.Controls.Add(Me.ReportButton)
        Me.Controls.Add(Me.MainGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("abe.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bluebird Commerce Report"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.HeaderCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents MailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionLabelA As System.Windows.Forms.Label
    Friend WithEvents OptionLabelB As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TypeList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents GroupList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents TypeCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderCheck As DevExpress.XtraEditors.CheckEdit
End Class
