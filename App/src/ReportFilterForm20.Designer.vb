<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm20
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm20))
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategoryList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TypeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TypeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RegionCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProductCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchBox = New DevExpress.XtraEditors.TextEdit()
        Me.ClearSearchButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.TypeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.ShowDetailsCheck)
        Me.ParametersGroup.Controls.Add(Me.IncludeAllCheck)
        Me.ParametersGroup.Controls.Add(Me.SelectionButton)
        Me.ParametersGroup.Controls.Add(Me.ProductCountLabel)
        Me.ParametersGroup.Controls.Add(Me.CategoryCountLabel)
        Me.ParametersGroup.Controls.Add(Me.ProductList)
        Me.ParametersGroup.Controls.Add(Me.CategoryList)
        Me.ParametersGroup.Controls.Add(Me.ResetButton)
        Me.ParametersGroup.Controls.Add(Me.EndDateLabel)
        Me.ParametersGroup.Controls.Add(Me.StartDateLabel)
        Me.ParametersGroup.Controls.Add(Me.EndDateEdit)
        Me.ParametersGroup.Controls.Add(Me.StartDateEdit)
        Me.ParametersGroup.Location = New System.Drawing.Point(12, 12)
        Me.ParametersGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.ParametersGroup.Size = New System.Drawing.Size(447, 266)
        Me.ParametersGroup.TabIndex = 0
        Me.ParametersGroup.Text = CallerVerifier.GetString2(-1144204401)
        '
        'ShowDetailsCheck
        '
        Me.ShowDetailsCheck.EditValue = True
        Me.ShowDetailsCheck.Location = New System.Drawing.Point(223, 227)
        Me.ShowDetailsCheck.Name = CallerVerifier.GetString2(-1145031635)
        Me.ShowDetailsCheck.Properties.Caption = CallerVerifier.GetString2(-1145031630)
        Me.ShowDetailsCheck.Size = New System.Drawing.Size(176, 19)
        Me.ShowDetailsCheck.TabIndex = 102
        Me.ShowDetailsCheck.ToolTip = CallerVerifier.GetString2(-1145002738)
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 227)
        Me.IncludeAllCheck.Name = CallerVerifier.GetString2(-1144806917)
        Me.IncludeAllCheck.Properties.Caption = CallerVerifier.GetString2(-1144806965)
        Me.IncludeAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.IncludeAllCheck.TabIndex = 101
        Me.IncludeAllCheck.ToolTip = CallerVerifier.GetString2(-1144807008)
        '
        'SelectionButton
        '
        Me.SelectionButton.Image = ImageResources.GetBitmap42()
        Me.SelectionButton.Location = New System.Drawing.Point(97, 106)
        Me.SelectionButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.SelectionButton.Size = New System.Drawing.Size(302, 24)
        Me.SelectionButton.TabIndex = 99
        Me.SelectionButton.TabStop = False
        Me.SelectionButton.Text = CallerVerifier.GetString2(-1144147420)
        Me.SelectionButton.ToolTip = CallerVerifier.GetString2(-1144216696)
        '
        'ProductCountLabel
        '
        Me.ProductCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.ProductCountLabel.Name = CallerVerifier.GetString2(-1144147728)
        Me.ProductCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.ProductCountLabel.TabIndex = 98
        Me.ProductCountLabel.Text = CallerVerifier.GetString2(-1144147769)
        '
        'CategoryCountLabel
        '
        Me.CategoryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CategoryCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.CategoryCountLabel.Name = CallerVerifier.GetString2(-1144272432)
        Me.CategoryCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.CategoryCountLabel.TabIndex = 97
        Me.CategoryCountLabel.Text = CallerVerifier.GetString2(-1144842721)
        '
        'ProductList
        '
        Me.ProductList.Location = New System.Drawing.Point(97, 196)
        Me.ProductList.Name = CallerVerifier.GetString2(-1144147780)
        Me.ProductList.Properties.AllowMultiSelect = True
        Me.ProductList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductList.Properties.DropDownRows = 9
        Me.ProductList.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ProductList.Size = New System.Drawing.Size(302, 20)
        Me.ProductList.TabIndex = 96
        '
        'CategoryList
        '
        Me.CategoryList.Location = New System.Drawing.Point(97, 154)
        Me.CategoryList.Name = CallerVerifier.GetString2(-1144842296)
        Me.CategoryList.Properties.AllowMultiSelect = True
        Me.CategoryList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryList.Properties.DropDownRows = 9
        Me.CategoryList.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.CategoryList.Size = New System.Drawing.Size(302, 20)
        Me.CategoryList.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = CallerVerifier.GetString2(-1144205786)
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = CallerVerifier.GetString2(-1144059376)
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = CallerVerifier.GetString2(-1144058909)
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = CallerVerifier.GetString2(-1144058882)
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = CallerVerifier.GetString2(-1144058935)
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = CallerVerifier.GetString2(-1144058940)
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.StartDateEdit.Name = CallerVerifier.GetString2(-1144058968)
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 409)
        Me.PreviewButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = CallerVerifier.GetString2(-1144149701)
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.GetBitmap090()
        Me.ExportButton.Location = New System.Drawing.Point(12, 448)
        Me.ExportButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.ExportButton.Size = New System.Drawing.Size(101, 31)
        Me.ExportButton.TabIndex = 2
        Me.ExportButton.Text = CallerVerifier.GetString2(-1144149734)
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.TypeCheck)
        Me.FilterGroup.Controls.Add(Me.TypeCombo)
        Me.FilterGroup.Controls.Add(Me.TypeLabel)
        Me.FilterGroup.Controls.Add(Me.RegionCheck)
        Me.FilterGroup.Controls.Add(Me.RegionCombo)
        Me.FilterGroup.Controls.Add(Me.RegionLabel)
        Me.FilterGroup.Controls.Add(Me.ProductCheck)
        Me.FilterGroup.Controls.Add(Me.ProductCombo)
        Me.FilterGroup.Controls.Add(Me.ProductLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 284)
        Me.FilterGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.FilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1144235074)
        '
        'TypeCheck
        '
        Me.TypeCheck.Location = New System.Drawing.Point(339, 87)
        Me.TypeCheck.Name = CallerVerifier.GetString2(-1144793994)
        Me.TypeCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.TypeCheck.Size = New System.Drawing.Size(77, 19)
        Me.TypeCheck.TabIndex = 108
        '
        'TypeCombo
        '
        Me.TypeCombo.Location = New System.Drawing.Point(97, 85)
        Me.TypeCombo.Name = CallerVerifier.GetString2(-1144794042)
        Me.TypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144250686), CallerVerifier.GetString2(-1144212439), CallerVerifier.GetString2(-1144099425), CallerVerifier.GetString2(-1144838959), CallerVerifier.GetString2(-1144281934), CallerVerifier.GetString2(-1144106731)})
        Me.TypeCombo.Size = New System.Drawing.Size(233, 20)
        Me.TypeCombo.TabIndex = 106
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TypeLabel.Location = New System.Drawing.Point(13, 88)
        Me.TypeLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.TypeLabel.Size = New System.Drawing.Size(54, 13)
        Me.TypeLabel.TabIndex = 107
        Me.TypeLabel.Text = CallerVerifier.GetString2(-1144793816)
        '
        'RegionCheck
        '
        Me.RegionCheck.Location = New System.Drawing.Point(339, 61)
        Me.RegionCheck.Name = CallerVerifier.GetString2(-1144793845)
        Me.RegionCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.RegionCheck.Size = New System.Drawing.Size(77, 19)
        Me.RegionCheck.TabIndex = 104
        '
        'RegionCombo
        '
        Me.RegionCombo.Location = New System.Drawing.Point(97, 59)
        Me.RegionCombo.Name = CallerVerifier.GetString2(-1144793829)
        Me.RegionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144250686), CallerVerifier.GetString2(-1144212439), CallerVerifier.GetString2(-1144099425), CallerVerifier.GetString2(-1144838959), CallerVerifier.GetString2(-1144281934), CallerVerifier.GetString2(-1144106731)})
        Me.RegionCombo.Size = New System.Drawing.Size(233, 20)
        Me.RegionCombo.TabIndex = 100
        '
        'RegionLabel
        '
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RegionLabel.Location = New System.Drawing.Point(13, 62)
        Me.RegionLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.RegionLabel.Size = New System.Drawing.Size(54, 13)
        Me.RegionLabel.TabIndex = 101
        Me.RegionLabel.Text = CallerVerifier.GetString2(-1144793366)
        '
        'ProductCheck
        '
        Me.ProductCheck.Location = New System.Drawing.Point(339, 34)
        Me.ProductCheck.Name = CallerVerifier.GetString2(-1144149267)
        Me.ProductCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.ProductCheck.Size = New System.Drawing.Size(77, 19)
        Me.ProductCheck.TabIndex = 99
        '
        'ProductCombo
        '
        Me.ProductCombo.Location = New System.Drawing.Point(97, 33)
        Me.ProductCombo.Name = CallerVerifier.GetString2(-1144149251)
        Me.ProductCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144250686), CallerVerifier.GetString2(-1144212439), CallerVerifier.GetString2(-1144099425), CallerVerifier.GetString2(-1144838959), CallerVerifier.GetString2(-1144281934), CallerVerifier.GetString2(-1144106731)})
        Me.ProductCombo.Size = New System.Drawing.Size(233, 20)
        Me.ProductCombo.TabIndex = 95
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductLabel.Location = New System.Drawing.Point(13, 36)
        Me.ProductLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.ProductLabel.Size = New System.Drawing.Size(54, 13)
        Me.ProductLabel.TabIndex = 96
        Me.ProductLabel.Text = CallerVerifier.GetString2(-1144149340)
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.HintLabel)
        Me.FooterGroup.Controls.Add(Me.SearchBox)
        Me.FooterGroup.Controls.Add(Me.ClearSearchButton)
        Me.FooterGroup.Location = New System.Drawing.Point(119, 410)
        Me.FooterGroup.Name = CallerVerifier.GetString2(-1144149369)
        Me.FooterGroup.Size = New System.Drawing.Size(340, 70)
        Me.FooterGroup.TabIndex = 12
        Me.FooterGroup.Text = CallerVerifier.GetString2(-1144149399)
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(15, 25)
        Me.HintLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.HintLabel.Size = New System.Drawing.Size(124, 13)
        Me.HintLabel.TabIndex = 269
        Me.HintLabel.Text = CallerVerifier.GetString2(-1144149428)
        '
        'SearchBox
        '
        Me.SearchBox.Location = New System.Drawing.Point(15, 44)
        Me.SearchBox.Name = CallerVerifier.GetString2(-1144149455)
        Me.SearchBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchBox.Size = New System.Drawing.Size(292, 20)
        Me.SearchBox.TabIndex = 267
        '
        'ClearSearchButton
        '
        Me.ClearSearchButton.Location = New System.Drawing.Point(307, 44)
        Me.ClearSearchButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.ClearSearchButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearSearchButton.TabIndex = 268
        Me.ClearSearchButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ReportFilterForm20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 492)
        Me.Controls.Add(Me.FooterGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ParametersGroup)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1144953313)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144795587)
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.TypeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RegionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RegionCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TypeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProductList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CategoryList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowDetailsCheck As DevExpress.XtraEditors.CheckEdit
End Class
