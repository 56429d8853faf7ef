<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm3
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
        Me.DateRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.InfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FirstFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateRangeGroup.SuspendLayout()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileGroup.SuspendLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateRangeGroup
        '
        Me.DateRangeGroup.Controls.Add(Me.HeaderLabel)
        Me.DateRangeGroup.Controls.Add(Me.InfoButton)
        Me.DateRangeGroup.Controls.Add(Me.ResetButton)
        Me.DateRangeGroup.Controls.Add(Me.ToLabel)
        Me.DateRangeGroup.Controls.Add(Me.FromLabel)
        Me.DateRangeGroup.Controls.Add(Me.ToDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.FromDateEdit)
        Me.DateRangeGroup.Location = New System.Drawing.Point(11, 12)
        Me.DateRangeGroup.Name = "GroupControl1"
        Me.DateRangeGroup.Size = New System.Drawing.Size(519, 124)
        Me.DateRangeGroup.TabIndex = 4
        Me.DateRangeGroup.Text = "Date"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(42, 29)
        Me.HeaderLabel.Name = "Label4"
        Me.HeaderLabel.Size = New System.Drawing.Size(91, 13)
        Me.HeaderLabel.TabIndex = 104
        Me.HeaderLabel.Text = "Anteprima report"
        '
        'InfoButton
        '
        Me.InfoButton.Image = ImageResources.GetBitmap42()
        Me.InfoButton.Location = New System.Drawing.Point(157, 45)
        Me.InfoButton.Name = "SimpleButton1"
        Me.InfoButton.Size = New System.Drawing.Size(266, 27)
        Me.InfoButton.TabIndex = 103
        Me.InfoButton.TabStop = False
        Me.InfoButton.ToolTip = "Apri anteprima"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(42, 97)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = ""
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(10, 74)
        Me.ToLabel.Name = "Label5"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Fino"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(10, 48)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = ""
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(42, 71)
        Me.ToDateEdit.Name = "dtmodifica1"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "g"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "g"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "g"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 92
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(42, 45)
        Me.FromDateEdit.Name = "dtmodifica"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "g"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "g"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "g"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(441, 33)
        Me.FirstFilterCheck.Name = "LabelControl5"
        Me.FirstFilterCheck.Properties.Caption = "Ordine discendente"
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = "Label1"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = "1° campo"
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(73, 33)
        Me.FirstFilterCombo.Name = "LookTutti1"
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {"Art.vasa", "Art.rosa", "Ragione sociale", "p.iva", "codice fisc", "Art.giallo", "Art.arancione", "Art.viola", "Art.rosso", "Commessa", "Art.marrone", "Art.celeste", "Art.blu", "Codice fisc.", "Codice interno", "codice fornitore", "codice magazzino"})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(349, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCheck)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCombo)
        Me.FilterGroup.Controls.Add(Me.SecondFilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCheck)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCombo)
        Me.FilterGroup.Controls.Add(Me.FirstFilterLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 142)
        Me.FilterGroup.Name = "GroupControl2"
        Me.FilterGroup.Size = New System.Drawing.Size(518, 113)
        Me.FilterGroup.TabIndex = 9
        Me.FilterGroup.Text = "Ordinamento"
        '
        'ThirdFilterCheck
        '
        Me.ThirdFilterCheck.Location = New System.Drawing.Point(441, 85)
        Me.ThirdFilterCheck.Name = "OrderAsc"
        Me.ThirdFilterCheck.Properties.Caption = "Ordine discendente"
        Me.ThirdFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.ThirdFilterCheck.TabIndex = 105
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(441, 60)
        Me.SecondFilterCheck.Name = "OrderDesc"
        Me.SecondFilterCheck.Properties.Caption = "Ordine discendente"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFilterCheck.TabIndex = 104
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(73, 85)
        Me.ThirdFilterCombo.Name = "LookTutti3"
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {"Art.vasa", "Art.rosa", "Ragione sociale", "p.iva", "codice fisc", "Art.giallo", "Art.arancione", "Art.viola", "Art.rosso", "Commessa", "Art.marrone", "Art.celeste", "Art.blu", "Codice fisc.", "Codice interno", "codice fornitore", "codice magazzino"})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(349, 20)
        Me.ThirdFilterCombo.TabIndex = 102
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "LabelControl4"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 103
        Me.ThirdFilterLabel.Text = "3° campo"
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(73, 59)
        Me.SecondFilterCombo.Name = "LookTutti2"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {"Art.vasa", "Art.rosa", "Ragione sociale", "p.iva", "codice fisc", "Art.giallo", "Art.arancione", "Art.viola", "Art.rosso", "Commessa", "Art.marrone", "Art.celeste", "Art.blu", "Codice fisc.", "Codice interno", "codice fornitore", "codice magazzino"})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(349, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "LabelControl1"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "2° campo"
        '
        'ViewerButton
        '
        Me.ViewerButton.Image = ImageResources.GetBitmap090()
        Me.ViewerButton.Location = New System.Drawing.Point(12, 300)
        Me.ViewerButton.Name = "cmdprint"
        Me.ViewerButton.Size = New System.Drawing.Size(112, 31)
        Me.ViewerButton.TabIndex = 15
        Me.ViewerButton.Text = "Stampa"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 261)
        Me.PreviewButton.Name = "cmdprev"
        Me.PreviewButton.Size = New System.Drawing.Size(112, 31)
        Me.PreviewButton.TabIndex = 14
        Me.PreviewButton.Text = "Anteprima"
        '
        'FileGroup
        '
        Me.FileGroup.Controls.Add(Me.FileLabel)
        Me.FileGroup.Controls.Add(Me.FilePathEdit)
        Me.FileGroup.Controls.Add(Me.BrowseButton)
        Me.FileGroup.Location = New System.Drawing.Point(130, 261)
        Me.FileGroup.Name = "GroupControl3"
        Me.FileGroup.Size = New System.Drawing.Size(400, 70)
        Me.FileGroup.TabIndex = 16
        Me.FileGroup.Text = "Esporta"
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FileLabel.Location = New System.Drawing.Point(15, 25)
        Me.FileLabel.Name = "LabelControl2"
        Me.FileLabel.Size = New System.Drawing.Size(124, 13)
        Me.FileLabel.TabIndex = 269
        Me.FileLabel.Text = "Nome file da generare"
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(15, 44)
        Me.FilePathEdit.Name = "TextEdit1"
        Me.FilePathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilePathEdit.Size = New System.Drawing.Size(351, 20)
        Me.FilePathEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(366, 44)
        Me.BrowseButton.Name = "SimpleButton3"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportFilterForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 336)
        Me.Controls.Add(Me.FileGroup)
        Me.Controls.Add(Me.ViewerButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.DateRangeGroup)
        Me.MaximizeBox = False
        Me.Name = "creaHaccp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report"
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateRangeGroup.ResumeLayout(False)
        Me.DateRangeGroup.PerformLayout()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileGroup.ResumeLayout(False)
        Me.FileGroup.PerformLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ThirdFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
End Class
