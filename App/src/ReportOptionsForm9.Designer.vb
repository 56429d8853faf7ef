<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm9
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm9))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowsePathButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ToEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.SelectButton)
        Me.MainGroup.Controls.Add(Me.ResetButton)
        Me.MainGroup.Controls.Add(Me.OptionsGroup)
        Me.MainGroup.Controls.Add(Me.IncludeAllCheck)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(447, 200)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Settings"
        '
        'SelectButton
        '
        Me.SelectButton.Image = ImageResources.GetBitmap42()
        Me.SelectButton.Location = New System.Drawing.Point(97, 35)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(302, 20)
        Me.SelectButton.TabIndex = 107
        Me.SelectButton.TabStop = False
        Me.SelectButton.ToolTip = "Clicca qui per selezionare il tipo di Operatore.."
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(315, 161)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 106
        Me.ResetButton.Text = "Disconnetti"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Controls.Add(Me.ToEdit)
        Me.OptionsGroup.Controls.Add(Me.FromLabel)
        Me.OptionsGroup.Controls.Add(Me.FromEdit)
        Me.OptionsGroup.Location = New System.Drawing.Point(97, 86)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(156, 97)
        Me.OptionsGroup.TabIndex = 105
        Me.OptionsGroup.Text = "Ip/Port"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(13, 37)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(19, 13)
        Me.TitleLabel.TabIndex = 101
        Me.TitleLabel.Text = "IP :"
        '
        'ToEdit
        '
        Me.ToEdit.Location = New System.Drawing.Point(49, 59)
        Me.ToEdit.Name = "ToEdit"
        Me.ToEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ToEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToEdit.Properties.Mask.EditMask = "n"
        Me.ToEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ToEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToEdit.Size = New System.Drawing.Size(86, 20)
        Me.ToEdit.TabIndex = 104
        '
        'FromLabel
        '
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FromLabel.Location = New System.Drawing.Point(13, 62)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(19, 13)
        Me.FromLabel.TabIndex = 102
        Me.FromLabel.Text = "Port:"
        '
        'FromEdit
        '
        Me.FromEdit.Location = New System.Drawing.Point(49, 34)
        Me.FromEdit.Name = "FromEdit"
        Me.FromEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FromEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromEdit.Properties.Mask.EditMask = "n"
        Me.FromEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FromEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromEdit.Size = New System.Drawing.Size(86, 20)
        Me.FromEdit.TabIndex = 103
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 61)
        Me.IncludeAllCheck.Name = "IncludeAllCheck"
        Me.IncludeAllCheck.Properties.Caption = "Salva automaticamente "
        Me.IncludeAllCheck.Size = New System.Drawing.Size(211, 19)
        Me.IncludeAllCheck.TabIndex = 100
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 326)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Anteprima"
        '
        'OpenButton
        '
        Me.OpenButton.Image = ImageResources.GetBitmap090()
        Me.OpenButton.Location = New System.Drawing.Point(12, 365)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(101, 31)
        Me.OpenButton.TabIndex = 2
        Me.OpenButton.Text = "Aggiorna"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SecondCheck)
        Me.FilterGroup.Controls.Add(Me.SecondCombo)
        Me.FilterGroup.Controls.Add(Me.SecondLabel)
        Me.FilterGroup.Controls.Add(Me.FirstCheck)
        Me.FilterGroup.Controls.Add(Me.FirstCombo)
        Me.FilterGroup.Controls.Add(Me.FirstLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 218)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 93)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = "Selezionare data"
        '
        'SecondCheck
        '
        Me.SecondCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondCheck.Name = "SecondCheck"
        Me.SecondCheck.Properties.Caption = "Filtra"
        Me.SecondCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondCheck.TabIndex = 104
        '
        'SecondCombo
        '
        Me.SecondCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondCombo.Name = "SecondCombo"
        Me.SecondCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondCombo.Properties.Items.AddRange(New Object() {"Don", "Sgr"})
        Me.SecondCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondCombo.TabIndex = 100
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondLabel.TabIndex = 101
        Me.SecondLabel.Text = "Matricola"
        '
        'FirstCheck
        '
        Me.FirstCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstCheck.Name = "FirstCheck"
        Me.FirstCheck.Properties.Caption = "Filtra"
        Me.FirstCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstCheck.TabIndex = 99
        '
        'FirstCombo
        '
        Me.FirstCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstCombo.Name = "FirstCombo"
        Me.FirstCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstCombo.Properties.Items.AddRange(New Object() {"60 S.Guglielmo ", "61 S.Tommaso"})
        Me.FirstCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstCombo.TabIndex = 95
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstLabel.TabIndex = 96
        Me.FirstLabel.Text = "Reparto"
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.PathEdit)
        Me.PathGroup.Controls.Add(Me.BrowsePathButton)
        Me.PathGroup.Location = New System.Drawing.Point(119, 326)
        Me.PathGroup.Name = "PathGroup"
        Me.PathGroup.Size = New System.Drawing.Size(340, 70)
        Me.PathGroup.TabIndex = 12
        Me.PathGroup.Text = "Sostituzione parametro del report"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PathLabel.Location = New System.Drawing.Point(15, 25)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(124, 13)
        Me.PathLabel.TabIndex = 269
        Me.PathLabel.Text = "Quantità dipendenti"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(15, 44)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(292, 20)
        Me.PathEdit.TabIndex = 267
        '
        'BrowsePathButton
        '
        Me.BrowsePathButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowsePathButton.Name = "BrowsePathButton"
        Me.BrowsePathButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowsePathButton.TabIndex = 268
        Me.BrowsePathButton.Text = "..."
        '
        'ReportOptionsForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 405)
        Me.Controls.Add(Me.PathGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportOptionsForm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Versamenti"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ToEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowsePathButton As DevExpress.XtraEditors.SimpleButton
End Class
