<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportOptionsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CustomFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PeriodComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FieldsComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CompanyInfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReportLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpPageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.CustomFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CodeRangeGroup.SuspendLayout()
        CType(Me.ToCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.CustomFilterCheck)
        Me.MainGroup.Controls.Add(Me.DateLabel)
        Me.MainGroup.Controls.Add(Me.SelectAllCheck)
        Me.MainGroup.Controls.Add(Me.DateEdit)
        Me.MainGroup.Controls.Add(Me.PeriodComboBox)
        Me.MainGroup.Controls.Add(Me.PeriodLabel)
        Me.MainGroup.Controls.Add(Me.SelectionCountLabel)
        Me.MainGroup.Controls.Add(Me.FieldsComboBox)
        Me.MainGroup.Location = New System.Drawing.Point(15, 163)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(403, 141)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Προεπιλογές"
        '
        'CustomFilterCheck
        '
        Me.CustomFilterCheck.Location = New System.Drawing.Point(91, 111)
        Me.CustomFilterCheck.Name = "CustomFilterCheck"
        Me.CustomFilterCheck.Properties.Caption = "Να μην εμφανιζονται μηδενικά στην εκτύπωση"
        Me.CustomFilterCheck.Size = New System.Drawing.Size(164, 19)
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Επιλέξτε αυτή την επιλογή αν θέλετε στην εκτύπωση να μην εμφανιζονται τα μηδενικά"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CustomFilterCheck.SuperTip = SuperToolTip1
        Me.CustomFilterCheck.TabIndex = 306
        Me.CustomFilterCheck.ToolTipController = Me.ToolTipController
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DateLabel.Location = New System.Drawing.Point(213, 36)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(89, 13)
        Me.DateLabel.TabIndex = 304
        Me.DateLabel.Text = "Ημερομηνία"
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.Location = New System.Drawing.Point(302, 86)
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SelectAllCheck.Properties.Caption = "Να προτεινει VAT 0"
        Me.SelectAllCheck.Size = New System.Drawing.Size(77, 19)
        Me.SelectAllCheck.TabIndex = 112
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.Location = New System.Drawing.Point(308, 33)
        Me.DateEdit.Name = "DateEdit"
        Me.DateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.ShowWeekNumbers = True
        Me.DateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit.Size = New System.Drawing.Size(90, 20)
        Me.DateEdit.TabIndex = 303
        Me.DateEdit.TabStop = False
        '
        'PeriodComboBox
        '
        Me.PeriodComboBox.Location = New System.Drawing.Point(89, 85)
        Me.PeriodComboBox.Name = "PeriodComboBox"
        Me.PeriodComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PeriodComboBox.Properties.Items.AddRange(New Object() {"Αυτόματη επιλογή πρώτου διαθέσιμου", "Να ερωτηθώ"})
        Me.PeriodComboBox.Size = New System.Drawing.Size(207, 20)
        Me.PeriodComboBox.TabIndex = 110
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PeriodLabel.Location = New System.Drawing.Point(8, 88)
        Me.PeriodLabel.Name = "PeriodLabel"
        Me.PeriodLabel.Size = New System.Drawing.Size(55, 13)
        Me.PeriodLabel.TabIndex = 111
        Me.PeriodLabel.Text = "Αποθήκη"
        '
        'SelectionCountLabel
        '
        Me.SelectionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SelectionCountLabel.Location = New System.Drawing.Point(8, 62)
        Me.SelectionCountLabel.Name = "SelectionCountLabel"
        Me.SelectionCountLabel.Size = New System.Drawing.Size(39, 13)
        Me.SelectionCountLabel.TabIndex = 109
        Me.SelectionCountLabel.Text = "Παροχή"
        '
        'FieldsComboBox
        '
        Me.FieldsComboBox.Location = New System.Drawing.Point(89, 59)
        Me.FieldsComboBox.Name = "FieldsComboBox"
        Me.FieldsComboBox.Properties.AllowMultiSelect = True
        Me.FieldsComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FieldsComboBox.Properties.DropDownRows = 14
        Me.FieldsComboBox.Properties.SelectAllItemCaption = "Όλες"
        Me.FieldsComboBox.Size = New System.Drawing.Size(309, 20)
        Me.FieldsComboBox.TabIndex = 108
        '
        'CompanyInfoLabel
        '
        Me.CompanyInfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CompanyInfoLabel.Location = New System.Drawing.Point(339, 15)
        Me.CompanyInfoLabel.Name = "CompanyInfoLabel"
        Me.CompanyInfoLabel.Size = New System.Drawing.Size(40, 13)
        Me.CompanyInfoLabel.TabIndex = 113
        Me.CompanyInfoLabel.Text = "Εταιρεία"
        '
        'CodeRangeGroup
        '
        Me.CodeRangeGroup.Controls.Add(Me.FromLabel)
        Me.CodeRangeGroup.Controls.Add(Me.ToCodeEdit)
        Me.CodeRangeGroup.Controls.Add(Me.ToLabel)
        Me.CodeRangeGroup.Controls.Add(Me.FromCodeEdit)
        Me.CodeRangeGroup.Location = New System.Drawing.Point(108, 60)
        Me.CodeRangeGroup.Name = "CodeRangeGroup"
        Me.CodeRangeGroup.Size = New System.Drawing.Size(225, 97)
        Me.CodeRangeGroup.TabIndex = 113
        Me.CodeRangeGroup.Text = "0"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FromLabel.Location = New System.Drawing.Point(13, 37)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(19, 13)
        Me.FromLabel.TabIndex = 101
        Me.FromLabel.Text = "Από"
        '
        'ToCodeEdit
        '
        Me.ToCodeEdit.Location = New System.Drawing.Point(49, 59)
        Me.ToCodeEdit.Name = "ToCodeEdit"
        Me.ToCodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ToCodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToCodeEdit.Size = New System.Drawing.Size(142, 20)
        Me.ToCodeEdit.TabIndex = 104
        '
        'ToLabel
        '
        Me.ToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ToLabel.Location = New System.Drawing.Point(13, 62)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(21, 13)
        Me.ToLabel.TabIndex = 102
        Me.ToLabel.Text = "Έως"
        '
        'FromCodeEdit
        '
        Me.FromCodeEdit.Location = New System.Drawing.Point(49, 34)
        Me.FromCodeEdit.Name = "FromCodeEdit"
        Me.FromCodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FromCodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromCodeEdit.Size = New System.Drawing.Size(142, 20)
        Me.FromCodeEdit.TabIndex = 103
        '
        'ReportLookUp
        '
        Me.ReportLookUp.Location = New System.Drawing.Point(15, 34)
        Me.ReportLookUp.Name = "ReportLookUp"
        Me.ReportLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReportLookUp.Properties.DropDownRows = 15
        Me.ReportLookUp.Properties.NullText = String.Empty
        Me.ReportLookUp.Size = New System.Drawing.Size(402, 20)
        Me.ReportLookUp.TabIndex = 110
        Me.ReportLookUp.ToolTip = "Διαθέτεις τουλάχιστον μία σειρά παραστατικών και έχεις δικαιωματικό χρήστη."
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(15, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(52, 13)
        Me.TitleLabel.TabIndex = 109
        Me.TitleLabel.Text = "Εταιρεία"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.GetBitmap1155()
        Me.SaveButton.Location = New System.Drawing.Point(110, 321)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(154, 33)
        Me.SaveButton.TabIndex = 300
        Me.SaveButton.Text = "&Ανάλυση"
        '
        'HelpPageButton
        '
        Me.HelpPageButton.Image = ImageResources.BitmapResource024()
        Me.HelpPageButton.Location = New System.Drawing.Point(270, 321)
        Me.HelpPageButton.Name = "HelpPageButton"
        Me.HelpPageButton.Size = New System.Drawing.Size(145, 33)
        Me.HelpPageButton.TabIndex = 301
        Me.HelpPageButton.Text = "Άνοιγμα με FORWARD"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap090()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 321)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(92, 33)
        Me.PreviewButton.TabIndex = 302
        Me.PreviewButton.Text = "Excel"
        '
        'ToolTipController
        '
        Me.ToolTipController.AutoPopDelay = 8000
        '
        'ExportOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 359)
        Me.Controls.Add(Me.CompanyInfoLabel)
        Me.Controls.Add(Me.CodeRangeGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ReportLookUp)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.HelpPageButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.MainGroup)
        Me.MaximizeBox = False
        Me.Name = "ExportOptionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ανάλυση Εσόδων - Πελάτες"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.CustomFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CodeRangeGroup.ResumeLayout(False)
        Me.CodeRangeGroup.PerformLayout()
        CType(Me.ToCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FieldsComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PeriodComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CompanyInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CustomFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolTipController As DevExpress.Utils.ToolTipController
End Class
