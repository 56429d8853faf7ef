<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm2))
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsCheckedComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.PickFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondRowLabel = New System.Windows.Forms.Label()
        Me.FirstRowLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.OptionOneCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReportTypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportTypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionThreeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionTwoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StatusComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ViewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsCheckedComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportTypeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.OptionThreeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Controls.Add(Me.IncludeAllCheck)
        Me.CriteriaGroup.Controls.Add(Me.SelectionLabel)
        Me.CriteriaGroup.Controls.Add(Me.ItemsCheckedComboBox)
        Me.CriteriaGroup.Controls.Add(Me.CaptionLabel)
        Me.CriteriaGroup.Controls.Add(Me.PickFilterButton)
        Me.CriteriaGroup.Controls.Add(Me.ResetButton)
        Me.CriteriaGroup.Controls.Add(Me.SecondRowLabel)
        Me.CriteriaGroup.Controls.Add(Me.FirstRowLabel)
        Me.CriteriaGroup.Controls.Add(Me.ToDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.FromDateEdit)
        Me.CriteriaGroup.Location = New System.Drawing.Point(11, 12)
        Me.CriteriaGroup.Name = "CriteriaGroup"
        Me.CriteriaGroup.Size = New System.Drawing.Size(519, 133)
        Me.CriteriaGroup.TabIndex = 4
        Me.CriteriaGroup.Text = "Rango de fechas de consumo"
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(283, 23)
        Me.IncludeAllCheck.Name = "IncludeAllCheck"
        Me.IncludeAllCheck.Properties.Caption = "Mostrar detalle"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(176, 20)
        Me.IncludeAllCheck.TabIndex = 108
        Me.IncludeAllCheck.ToolTip = "Mostrar detalle de los equipos"
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SelectionLabel.Location = New System.Drawing.Point(157, 81)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(115, 13)
        Me.SelectionLabel.TabIndex = 107
        Me.SelectionLabel.Text = "Para leer datos Conecte"
        '
        'ItemsCheckedComboBox
        '
        Me.ItemsCheckedComboBox.Location = New System.Drawing.Point(157, 99)
        Me.ItemsCheckedComboBox.Name = "ItemsCheckedComboBox"
        Me.ItemsCheckedComboBox.Properties.AllowMultiSelect = True
        Me.ItemsCheckedComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsCheckedComboBox.Properties.DropDownRows = 9
        Me.ItemsCheckedComboBox.Properties.SelectAllItemCaption = "Todos"
        Me.ItemsCheckedComboBox.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem1.Text = "Filtro"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Seleccione mas de un equipo"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ItemsCheckedComboBox.SuperTip = SuperToolTip1
        Me.ItemsCheckedComboBox.TabIndex = 106
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(42, 29)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(86, 13)
        Me.CaptionLabel.TabIndex = 104
        Me.CaptionLabel.Text = "Seleccionar equipo"
        '
        'PickFilterButton
        '
        Me.PickFilterButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PickFilterButton.Location = New System.Drawing.Point(157, 48)
        Me.PickFilterButton.Name = "PickFilterButton"
        Me.PickFilterButton.Size = New System.Drawing.Size(302, 27)
        Me.PickFilterButton.TabIndex = 103
        Me.PickFilterButton.TabStop = False
        Me.PickFilterButton.Text = "Equipo"
        Me.PickFilterButton.ToolTip = "Seleccionar equipo o equipos para mostrar consumo"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(42, 97)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Grupo"
        '
        'SecondRowLabel
        '
        Me.SecondRowLabel.AutoSize = True
        Me.SecondRowLabel.Location = New System.Drawing.Point(10, 74)
        Me.SecondRowLabel.Name = "SecondRowLabel"
        Me.SecondRowLabel.Size = New System.Drawing.Size(28, 13)
        Me.SecondRowLabel.TabIndex = 93
        Me.SecondRowLabel.Text = "Hasta"
        '
        'FirstRowLabel
        '
        Me.FirstRowLabel.AutoSize = True
        Me.FirstRowLabel.Location = New System.Drawing.Point(10, 48)
        Me.FirstRowLabel.Name = "FirstRowLabel"
        Me.FirstRowLabel.Size = New System.Drawing.Size(26, 13)
        Me.FirstRowLabel.TabIndex = 90
        Me.FirstRowLabel.Text = "Desde"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(42, 71)
        Me.ToDateEdit.Name = "ToDateEdit"
        CType(Me.ToDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "D"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "D"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.ToDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "D"
        CType(Me.ToDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 92
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(42, 45)
        Me.FromDateEdit.Name = "FromDateEdit"
        CType(Me.FromDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "D"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "D"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.FromDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "D"
        CType(Me.FromDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'OptionOneCheck
        '
        Me.OptionOneCheck.Location = New System.Drawing.Point(441, 33)
        Me.OptionOneCheck.Name = "OptionOneCheck"
        Me.OptionOneCheck.Properties.Caption = "Invertir"
        Me.OptionOneCheck.Size = New System.Drawing.Size(77, 20)
        Me.OptionOneCheck.TabIndex = 99
        '
        'ReportTypeLabel
        '
        Me.ReportTypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReportTypeLabel.Location = New System.Drawing.Point(13, 36)
        Me.ReportTypeLabel.Name = "ReportTypeLabel"
        Me.ReportTypeLabel.Size = New System.Drawing.Size(54, 13)
        Me.ReportTypeLabel.TabIndex = 96
        Me.ReportTypeLabel.Text = "Las últimas"
        '
        'ReportTypeComboBox
        '
        Me.ReportTypeComboBox.Location = New System.Drawing.Point(73, 33)
        Me.ReportTypeComboBox.Name = "ReportTypeComboBox"
        Me.ReportTypeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReportTypeComboBox.Properties.Items.AddRange(New Object() {"----------", "Hoy", "Ayer", "Esta semana", "Semana pasada", "El mes pasado", "El año pasado", "Este mes", "Este año", "Este trimestre"})
        Me.ReportTypeComboBox.Size = New System.Drawing.Size(349, 20)
        Me.ReportTypeComboBox.TabIndex = 95
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.OptionThreeCheck)
        Me.FilterGroup.Controls.Add(Me.OptionTwoCheck)
        Me.FilterGroup.Controls.Add(Me.StatusComboBox)
        Me.FilterGroup.Controls.Add(Me.StatusLabel)
        Me.FilterGroup.Controls.Add(Me.CategoryComboBox)
        Me.FilterGroup.Controls.Add(Me.CategoryLabel)
        Me.FilterGroup.Controls.Add(Me.OptionOneCheck)
        Me.FilterGroup.Controls.Add(Me.ReportTypeComboBox)
        Me.FilterGroup.Controls.Add(Me.ReportTypeLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 151)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(518, 113)
        Me.FilterGroup.TabIndex = 9
        Me.FilterGroup.Text = "Rango previo de fechas"
        '
        'OptionThreeCheck
        '
        Me.OptionThreeCheck.Location = New System.Drawing.Point(441, 85)
        Me.OptionThreeCheck.Name = "OptionThreeCheck"
        Me.OptionThreeCheck.Properties.Caption = "Invertir"
        Me.OptionThreeCheck.Size = New System.Drawing.Size(77, 20)
        Me.OptionThreeCheck.TabIndex = 105
        '
        'OptionTwoCheck
        '
        Me.OptionTwoCheck.Location = New System.Drawing.Point(441, 60)
        Me.OptionTwoCheck.Name = "OptionTwoCheck"
        Me.OptionTwoCheck.Properties.Caption = "Invertir"
        Me.OptionTwoCheck.Size = New System.Drawing.Size(77, 20)
        Me.OptionTwoCheck.TabIndex = 104
        '
        'StatusComboBox
        '
        Me.StatusComboBox.Location = New System.Drawing.Point(73, 85)
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.StatusComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusComboBox.Properties.Items.AddRange(New Object() {"----------", "Hoy", "Ayer", "Esta semana", "Semana pasada", "El mes pasado", "El año pasado", "Este mes", "Este año", "Este trimestre"})
        Me.StatusComboBox.Size = New System.Drawing.Size(349, 20)
        Me.StatusComboBox.TabIndex = 102
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(13, 88)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(54, 13)
        Me.StatusLabel.TabIndex = 103
        Me.StatusLabel.Text = "Hasta fecha"
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.Location = New System.Drawing.Point(73, 59)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryComboBox.Properties.Items.AddRange(New Object() {"----------", "Hoy", "Ayer", "Esta semana", "Semana pasada", "El mes pasado", "El año pasado", "Este mes", "Este año", "Este trimestre"})
        Me.CategoryComboBox.Size = New System.Drawing.Size(349, 20)
        Me.CategoryComboBox.TabIndex = 100
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(13, 62)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(54, 13)
        Me.CategoryLabel.TabIndex = 101
        Me.CategoryLabel.Text = "Desde fecha"
        '
        'ViewButton
        '
        Me.ViewButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.ViewButton.Location = New System.Drawing.Point(12, 309)
        Me.ViewButton.Name = "ViewButton"
        Me.ViewButton.Size = New System.Drawing.Size(101, 31)
        Me.ViewButton.TabIndex = 15
        Me.ViewButton.Text = "Ejecutar"
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(12, 270)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(101, 31)
        Me.PrintButton.TabIndex = 14
        Me.PrintButton.Text = "Cerrar"
        '
        'ButtonGroup
        '
        Me.ButtonGroup.Controls.Add(Me.HintLabel)
        Me.ButtonGroup.Controls.Add(Me.SearchTextEdit)
        Me.ButtonGroup.Controls.Add(Me.ClearButton)
        Me.ButtonGroup.Location = New System.Drawing.Point(119, 270)
        Me.ButtonGroup.Name = "ButtonGroup"
        Me.ButtonGroup.Size = New System.Drawing.Size(411, 70)
        Me.ButtonGroup.TabIndex = 16
        Me.ButtonGroup.Text = "Selección de directorio para volcar CSV "
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(15, 25)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(124, 13)
        Me.HintLabel.TabIndex = 269
        Me.HintLabel.Text = "Directorio para volcar el CSV"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(15, 45)
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchTextEdit.Size = New System.Drawing.Size(367, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(382, 45)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearButton.TabIndex = 268
        Me.ClearButton.Text = "..."
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(11, 346)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(519, 68)
        Me.ProgressGroup.TabIndex = 140
        Me.ProgressGroup.Text = "Progreso"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(509, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ReportOptionsForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 419)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.ButtonGroup)
        Me.Controls.Add(Me.ViewButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("ReportOptionsForm2.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportOptionsForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajustes para el informe de consumo detallado de los equipos"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        Me.CriteriaGroup.PerformLayout()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsCheckedComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportTypeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.OptionThreeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonGroup.ResumeLayout(False)
        Me.ButtonGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondRowLabel As Label
    Friend WithEvents FirstRowLabel As Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ReportTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportTypeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OptionOneCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionTwoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionThreeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PickFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As Label
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsCheckedComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
End Class
