<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm14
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
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm14))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SelectionLabel = New System.Windows.Forms.Label()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromDate = New DevExpress.XtraEditors.DateEdit()
        Me.ToDate = New DevExpress.XtraEditors.DateEdit()
        Me.IncludeTotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FormatCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowNotesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StatusCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BranchCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BranchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.ClearSearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ShowNotesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SelectAllCheck)
        Me.FilterGroup.Controls.Add(Me.HintLabel)
        Me.FilterGroup.Controls.Add(Me.RegionCheckedCombo)
        Me.FilterGroup.Controls.Add(Me.SelectionLabel)
        Me.FilterGroup.Controls.Add(Me.PreviewButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.FromDate)
        Me.FilterGroup.Controls.Add(Me.ToDate)
        Me.FilterGroup.Location = New System.Drawing.Point(11, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(519, 133)
        Me.FilterGroup.TabIndex = 4
        Me.FilterGroup.Text = "Φίλτρα Παραστατικών"
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.EditValue = True
        Me.SelectAllCheck.Location = New System.Drawing.Point(283, 30)
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SelectAllCheck.Properties.Caption = "Εμφάνιση συνόλων"
        Me.SelectAllCheck.Size = New System.Drawing.Size(176, 19)
        Me.SelectAllCheck.TabIndex = 108
        Me.SelectAllCheck.ToolTip = "Εμφανίζονται τα σύνολα"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(157, 81)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(115, 13)
        Me.HintLabel.TabIndex = 107
        Me.HintLabel.Text = "Στήσιμο Υποκαταστημάτων"
        '
        'RegionCheckedCombo
        '
        Me.RegionCheckedCombo.Location = New System.Drawing.Point(157, 99)
        Me.RegionCheckedCombo.Name = "RegionCheckedCombo"
        Me.RegionCheckedCombo.Properties.AllowMultiSelect = True
        Me.RegionCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionCheckedCombo.Properties.DropDownRows = 9
        Me.RegionCheckedCombo.Properties.SelectAllItemCaption = "Όλα"
        Me.RegionCheckedCombo.Size = New System.Drawing.Size(302, 20)
        toolTipTitleItem1.Text = "Παρακαμπτηρία είδους"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = "Επιλέξτε τα παραστατικά που επιθυμείτε, αποεπιλέξτε αυτά που δεν θέλετε να εμφανί" & _
    "ζονται"
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.RegionCheckedCombo.SuperTip = superToolTip1
        Me.RegionCheckedCombo.TabIndex = 106
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSize = True
        Me.SelectionLabel.Location = New System.Drawing.Point(42, 29)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(86, 13)
        Me.SelectionLabel.TabIndex = 104
        Me.SelectionLabel.Text = "Τίτλος Εκτύπωσης"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap42()
        Me.PreviewButton.Location = New System.Drawing.Point(157, 55)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(302, 20)
        Me.PreviewButton.TabIndex = 103
        Me.PreviewButton.TabStop = False
        Me.PreviewButton.ToolTip = "Αναζήτηση υποκαταστήματος"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(42, 97)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Επιλογή Είδους"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(10, 74)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(28, 13)
        Me.FromLabel.TabIndex = 93
        Me.FromLabel.Text = "Έως:"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(10, 48)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(26, 13)
        Me.ToLabel.TabIndex = 90
        Me.ToLabel.Text = "Από:"
        '
        'FromDate
        '
        Me.FromDate.EditValue = Nothing
        Me.FromDate.Location = New System.Drawing.Point(42, 71)
        Me.FromDate.Name = "FromDate"
        Me.FromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.FromDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.FromDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.FromDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Properties.ShowWeekNumbers = True
        Me.FromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDate.Size = New System.Drawing.Size(85, 20)
        Me.FromDate.TabIndex = 92
        Me.FromDate.TabStop = False
        '
        'ToDate
        '
        Me.ToDate.EditValue = Nothing
        Me.ToDate.Location = New System.Drawing.Point(42, 45)
        Me.ToDate.Name = "ToDate"
        Me.ToDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.ToDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.ToDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.ToDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDate.Properties.ShowWeekNumbers = True
        Me.ToDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDate.Size = New System.Drawing.Size(85, 20)
        Me.ToDate.TabIndex = 91
        Me.ToDate.TabStop = False
        '
        'IncludeTotalsCheck
        '
        Me.IncludeTotalsCheck.Location = New System.Drawing.Point(441, 33)
        Me.IncludeTotalsCheck.Name = "IncludeTotalsCheck"
        Me.IncludeTotalsCheck.Properties.Caption = "Μικτά"
        Me.IncludeTotalsCheck.Size = New System.Drawing.Size(77, 19)
        Me.IncludeTotalsCheck.TabIndex = 99
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PeriodLabel.Location = New System.Drawing.Point(13, 36)
        Me.PeriodLabel.Name = "PeriodLabel"
        Me.PeriodLabel.Size = New System.Drawing.Size(54, 13)
        Me.PeriodLabel.TabIndex = 96
        Me.PeriodLabel.Text = "Τύπος Ποσ:"
        '
        'FormatCombo
        '
        Me.FormatCombo.Location = New System.Drawing.Point(73, 33)
        Me.FormatCombo.Name = "FormatCombo"
        Me.FormatCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FormatCombo.Properties.Items.AddRange(New Object() {"Όλες οι Κινήσεις", "Προς Είσπραξη (Πωλήσεις)", "Προς Πληρωμή (Αγορές)", "Εσοδα", "Εξοδα", "Προς ψώνισμα", "Προς πώληση", "Προς παραγγελία", "Προς παραλαβή", "Επί Ψόφοδεων", "Προς επιστροφή", "Προς αποστολή", "Παραγγελθέντα Σε Προμ.", "Παραγγελίες Πολυ-Μετρητών", "Αποθήκευση Προφίλ Ανάλυσης", "Ανάκτηση Προφίλ Ανάλυσης", "Επαναφορά Προφίλ Από"})
        Me.FormatCombo.Size = New System.Drawing.Size(349, 20)
        Me.FormatCombo.TabIndex = 95
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ShowNotesCheck)
        Me.OptionsGroup.Controls.Add(Me.ShowDetailsCheck)
        Me.OptionsGroup.Controls.Add(Me.StatusCombo)
        Me.OptionsGroup.Controls.Add(Me.StatusLabel)
        Me.OptionsGroup.Controls.Add(Me.BranchCombo)
        Me.OptionsGroup.Controls.Add(Me.BranchLabel)
        Me.OptionsGroup.Controls.Add(Me.IncludeTotalsCheck)
        Me.OptionsGroup.Controls.Add(Me.FormatCombo)
        Me.OptionsGroup.Controls.Add(Me.PeriodLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 151)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(518, 113)
        Me.OptionsGroup.TabIndex = 9
        Me.OptionsGroup.Text = "Φίλτρα Συναλλασομένων"
        '
        'ShowNotesCheck
        '
        Me.ShowNotesCheck.Location = New System.Drawing.Point(441, 85)
        Me.ShowNotesCheck.Name = "ShowNotesCheck"
        Me.ShowNotesCheck.Properties.Caption = "Μικτά"
        Me.ShowNotesCheck.Size = New System.Drawing.Size(77, 19)
        Me.ShowNotesCheck.TabIndex = 105
        '
        'ShowDetailsCheck
        '
        Me.ShowDetailsCheck.Location = New System.Drawing.Point(441, 60)
        Me.ShowDetailsCheck.Name = "ShowDetailsCheck"
        Me.ShowDetailsCheck.Properties.Caption = "Μικτά"
        Me.ShowDetailsCheck.Size = New System.Drawing.Size(77, 19)
        Me.ShowDetailsCheck.TabIndex = 104
        '
        'StatusCombo
        '
        Me.StatusCombo.Location = New System.Drawing.Point(73, 85)
        Me.StatusCombo.Name = "StatusCombo"
        Me.StatusCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusCombo.Properties.Items.AddRange(New Object() {"Όλες οι Κινήσεις", "Προς Είσπραξη (Πωλήσεις)", "Προς Πληρωμή (Αγορές)", "Εσοδα", "Εξοδα", "Προς ψώνισμα", "Προς πώληση", "Προς παραγγελία", "Προς παραλαβή", "Επί Ψόφοδεων", "Προς επιστροφή", "Προς αποστολή", "Παραγγελθέντα Σε Προμ.", "Παραγγελίες Πολυ-Μετρητών", "Αποθήκευση Προφίλ Ανάλυσης", "Ανάκτηση Προφίλ Ανάλυσης", "Επαναφορά Προφίλ Από"})
        Me.StatusCombo.Size = New System.Drawing.Size(349, 20)
        Me.StatusCombo.TabIndex = 102
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(13, 88)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(54, 13)
        Me.StatusLabel.TabIndex = 103
        Me.StatusLabel.Text = "Συναλλ. Από:"
        '
        'BranchCombo
        '
        Me.BranchCombo.Location = New System.Drawing.Point(73, 59)
        Me.BranchCombo.Name = "BranchCombo"
        Me.BranchCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BranchCombo.Properties.Items.AddRange(New Object() {"Όλες οι Κινήσεις", "Προς Είσπραξη (Πωλήσεις)", "Προς Πληρωμή (Αγορές)", "Εσοδα", "Εξοδα", "Προς ψώνισμα", "Προς πώληση", "Προς παραγγελία", "Προς παραλαβή", "Επί Ψόφοδεων", "Προς επιστροφή", "Προς αποστολή", "Παραγγελθέντα Σε Προμ.", "Παραγγελίες Πολυ-Μετρητών", "Αποθήκευση Προφίλ Ανάλυσης", "Ανάκτηση Προφίλ Ανάλυσης", "Επαναφορά Προφίλ Από"})
        Me.BranchCombo.Size = New System.Drawing.Size(349, 20)
        Me.BranchCombo.TabIndex = 100
        '
        'BranchLabel
        '
        Me.BranchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BranchLabel.Location = New System.Drawing.Point(13, 62)
        Me.BranchLabel.Name = "BranchLabel"
        Me.BranchLabel.Size = New System.Drawing.Size(54, 13)
        Me.BranchLabel.TabIndex = 101
        Me.BranchLabel.Text = "Συναλλ. Έως:"
        '
        'ViewerButton
        '
        Me.ViewerButton.Image = ImageResources.GetBitmap090()
        Me.ViewerButton.Location = New System.Drawing.Point(12, 309)
        Me.ViewerButton.Name = "ViewerButton"
        Me.ViewerButton.Size = New System.Drawing.Size(101, 31)
        Me.ViewerButton.TabIndex = 15
        Me.ViewerButton.Text = "ΕΚΤΥΠΩΣΗ"
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.LoadBitmap049()
        Me.CloseButton.Location = New System.Drawing.Point(12, 270)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(101, 31)
        Me.CloseButton.TabIndex = 14
        Me.CloseButton.Text = "ΠΡΟΕΠΙΣΚΟΠΗΣΗ"
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.SearchLabel)
        Me.SearchGroup.Controls.Add(Me.SearchText)
        Me.SearchGroup.Controls.Add(Me.ClearSearchButton)
        Me.SearchGroup.Location = New System.Drawing.Point(119, 270)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(411, 70)
        Me.SearchGroup.TabIndex = 16
        Me.SearchGroup.Text = "Παράμετροι Προεπισκόπησης"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Εύρεση Και Αντικατάσταση"
        '
        'SearchText
        '
        Me.SearchText.Location = New System.Drawing.Point(15, 45)
        Me.SearchText.Name = "SearchText"
        Me.SearchText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchText.Size = New System.Drawing.Size(367, 20)
        Me.SearchText.TabIndex = 267
        '
        'ClearSearchButton
        '
        Me.ClearSearchButton.Location = New System.Drawing.Point(382, 45)
        Me.ClearSearchButton.Name = "ClearSearchButton"
        Me.ClearSearchButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearSearchButton.TabIndex = 268
        Me.ClearSearchButton.Text = "Εκτέλεση"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(11, 346)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(519, 68)
        Me.ProgressGroup.TabIndex = 140
        Me.ProgressGroup.Text = "Πορεία Φόρτωσης"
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
        'ReportFilterForm14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 419)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.ViewerButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm14"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εκτυπώσεις Καρτέλας Πελάτη/Προμηθευτή"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ShowNotesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormatCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents IncludeTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowNotesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowDetailsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StatusCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BranchCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
End Class
