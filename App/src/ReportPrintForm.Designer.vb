Partial Class ReportPrintForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.optionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.optionsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.printCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.parameterLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.previewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.listButton = New DevExpress.XtraEditors.SimpleButton()
        Me.formatGroup = New DevExpress.XtraEditors.GroupControl()
        Me.toggleCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.formatCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.formatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.searchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.searchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.searchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.searchButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.optionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.optionsGroup.SuspendLayout()
        CType(Me.printCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.parameterLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.formatGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.formatGroup.SuspendLayout()
        CType(Me.toggleCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.formatCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.searchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.searchGroup.SuspendLayout()
        CType(Me.searchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optionsGroup
        '
        Me.optionsGroup.Controls.Add(Me.optionsLabel)
        Me.optionsGroup.Controls.Add(Me.printCheck)
        Me.optionsGroup.Controls.Add(Me.parameterLookup)
        Me.optionsGroup.Location = New System.Drawing.Point(12, 12)
        Me.optionsGroup.Name = "optionsGroup"
        Me.optionsGroup.Size = New System.Drawing.Size(447, 83)
        Me.optionsGroup.TabIndex = 0
        Me.optionsGroup.Text = "Учреждение"
        '
        'optionsLabel
        '
        Me.optionsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.optionsLabel.Location = New System.Drawing.Point(29, 34)
        Me.optionsLabel.Name = "optionsLabel"
        Me.optionsLabel.Size = New System.Drawing.Size(43, 13)
        Me.optionsLabel.TabIndex = 20
        Me.optionsLabel.Text = "Sotr"
        '
        'printCheck
        '
        Me.printCheck.EditValue = True
        Me.printCheck.Location = New System.Drawing.Point(95, 57)
        Me.printCheck.Name = "printCheck"
        Me.printCheck.Properties.Caption = "Год"
        Me.printCheck.Size = New System.Drawing.Size(181, 19)
        Me.printCheck.TabIndex = 103
        Me.printCheck.ToolTip = "Показывать записи за этот год, начиная с января по месяц указанный в поле слева"
        '
        'parameterLookup
        '
        Me.parameterLookup.Location = New System.Drawing.Point(97, 31)
        Me.parameterLookup.Name = "parameterLookup"
        Me.parameterLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.parameterLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.parameterLookup.Properties.MaxLength = 12
        Me.parameterLookup.Properties.NullText = String.Empty
        Me.parameterLookup.Size = New System.Drawing.Size(174, 20)
        Me.parameterLookup.TabIndex = 21
        '
        'previewButton
        '
        Me.previewButton.Image = ImageResources.LoadBitmap049()
        Me.previewButton.Location = New System.Drawing.Point(12, 169)
        Me.previewButton.Name = "previewButton"
        Me.previewButton.Size = New System.Drawing.Size(101, 31)
        Me.previewButton.TabIndex = 1
        Me.previewButton.Text = "Сформировать"
        '
        'listButton
        '
        Me.listButton.Image = ImageResources.GetBitmap090()
        Me.listButton.Location = New System.Drawing.Point(12, 208)
        Me.listButton.Name = "listButton"
        Me.listButton.Size = New System.Drawing.Size(101, 31)
        Me.listButton.TabIndex = 2
        Me.listButton.Text = "Закрыть"
        '
        'formatGroup
        '
        Me.formatGroup.Controls.Add(Me.toggleCheck)
        Me.formatGroup.Controls.Add(Me.formatCombo)
        Me.formatGroup.Controls.Add(Me.formatLabel)
        Me.formatGroup.Location = New System.Drawing.Point(12, 101)
        Me.formatGroup.Name = "formatGroup"
        Me.formatGroup.Size = New System.Drawing.Size(447, 62)
        Me.formatGroup.TabIndex = 10
        Me.formatGroup.Text = "Выбор диапазона"
        '
        'toggleCheck
        '
        Me.toggleCheck.Location = New System.Drawing.Point(339, 34)
        Me.toggleCheck.Name = "toggleCheck"
        Me.toggleCheck.Properties.Caption = "Только активные"
        Me.toggleCheck.Size = New System.Drawing.Size(77, 19)
        Me.toggleCheck.TabIndex = 99
        '
        'formatCombo
        '
        Me.formatCombo.Location = New System.Drawing.Point(97, 33)
        Me.formatCombo.Name = "formatCombo"
        Me.formatCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.formatCombo.Properties.Items.AddRange(New Object() {"За год", "По состоянию ", "Диапазон", "В категорию", "Выборка"})
        Me.formatCombo.Size = New System.Drawing.Size(233, 20)
        Me.formatCombo.TabIndex = 95
        '
        'formatLabel
        '
        Me.formatLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.formatLabel.Location = New System.Drawing.Point(13, 36)
        Me.formatLabel.Name = "formatLabel"
        Me.formatLabel.Size = New System.Drawing.Size(54, 13)
        Me.formatLabel.TabIndex = 96
        Me.formatLabel.Text = "Диапазон:"
        '
        'searchGroup
        '
        Me.searchGroup.Controls.Add(Me.searchLabel)
        Me.searchGroup.Controls.Add(Me.searchEdit)
        Me.searchGroup.Controls.Add(Me.searchButton)
        Me.searchGroup.Location = New System.Drawing.Point(119, 169)
        Me.searchGroup.Name = "searchGroup"
        Me.searchGroup.Size = New System.Drawing.Size(340, 70)
        Me.searchGroup.TabIndex = 18
        Me.searchGroup.Text = "Ответственные"
        '
        'searchLabel
        '
        Me.searchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.searchLabel.Location = New System.Drawing.Point(15, 25)
        Me.searchLabel.Name = "searchLabel"
        Me.searchLabel.Size = New System.Drawing.Size(124, 13)
        Me.searchLabel.TabIndex = 269
        Me.searchLabel.Text = "Ответственные лица:"
        '
        'searchEdit
        '
        Me.searchEdit.Location = New System.Drawing.Point(15, 44)
        Me.searchEdit.Name = "searchEdit"
        Me.searchEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.searchEdit.Size = New System.Drawing.Size(292, 20)
        Me.searchEdit.TabIndex = 267
        '
        'searchButton
        '
        Me.searchButton.Location = New System.Drawing.Point(307, 44)
        Me.searchButton.Name = "searchButton"
        Me.searchButton.Size = New System.Drawing.Size(23, 19)
        Me.searchButton.TabIndex = 268
        Me.searchButton.Text = "..."
        '
        'ReportPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 244)
        Me.Controls.Add(Me.searchGroup)
        Me.Controls.Add(Me.formatGroup)
        Me.Controls.Add(Me.listButton)
        Me.Controls.Add(Me.previewButton)
        Me.Controls.Add(Me.optionsGroup)
        Me.MaximizeBox = False
        Me.Name = "ReportPrintForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Кадровая оптимизация"
        CType(Me.optionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optionsGroup.ResumeLayout(False)
        Me.optionsGroup.PerformLayout()
        CType(Me.printCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.parameterLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.formatGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.formatGroup.ResumeLayout(False)
        Me.formatGroup.PerformLayout()
        CType(Me.toggleCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.formatCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.searchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.searchGroup.ResumeLayout(False)
        Me.searchGroup.PerformLayout()
        CType(Me.searchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents optionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents previewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents listButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents formatGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents toggleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents formatCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents formatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents printCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents parameterLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents searchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents searchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents searchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents searchButton As DevExpress.XtraEditors.SimpleButton
End Class
