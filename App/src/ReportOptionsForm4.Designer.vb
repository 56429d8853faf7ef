<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm4))
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GroupByCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupByCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupByLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SortCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SortCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.ShowAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.GroupByCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupByCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopGroup
        '
        Me.TopGroup.Controls.Add(Me.PickerButton)
        Me.TopGroup.Controls.Add(Me.RefreshButton)
        Me.TopGroup.Controls.Add(Me.ShowAllCheck)
        Me.TopGroup.Location = New System.Drawing.Point(8, 3)
        Me.TopGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.TopGroup.Size = New System.Drawing.Size(447, 102)
        Me.TopGroup.TabIndex = 0
        Me.TopGroup.Text = CallerVerifier.GetString2(-1144204401)
        '
        'PickerButton
        '
        Me.PickerButton.Image = ImageResources.GetBitmap42()
        Me.PickerButton.Location = New System.Drawing.Point(97, 34)
        Me.PickerButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.PickerButton.Size = New System.Drawing.Size(302, 31)
        Me.PickerButton.TabIndex = 107
        Me.PickerButton.TabStop = False
        Me.PickerButton.ToolTip = CallerVerifier.GetString2(-1144216696)
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(4, 64)
        Me.RefreshButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.RefreshButton.Size = New System.Drawing.Size(84, 26)
        Me.RefreshButton.TabIndex = 106
        Me.RefreshButton.Text = CallerVerifier.GetString2(-1144205786)
        '
        'ShowAllCheck
        '
        Me.ShowAllCheck.Location = New System.Drawing.Point(95, 71)
        Me.ShowAllCheck.Name = CallerVerifier.GetString2(-1144004162)
        Me.ShowAllCheck.Properties.Caption = CallerVerifier.GetString2(-1144959917)
        Me.ShowAllCheck.Size = New System.Drawing.Size(211, 19)
        Me.ShowAllCheck.TabIndex = 100
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(338, 286)
        Me.PrintButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.PrintButton.Size = New System.Drawing.Size(113, 31)
        Me.PrintButton.TabIndex = 1
        Me.PrintButton.Text = CallerVerifier.GetString2(-1144149701)
        '
        'ListButton
        '
        Me.ListButton.Image = ImageResources.GetBitmap090()
        Me.ListButton.Location = New System.Drawing.Point(10, 286)
        Me.ListButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.ListButton.Size = New System.Drawing.Size(101, 31)
        Me.ListButton.TabIndex = 2
        Me.ListButton.Text = CallerVerifier.GetString2(-1144149734)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.GroupByCheck)
        Me.OptionsGroup.Controls.Add(Me.GroupByCombo)
        Me.OptionsGroup.Controls.Add(Me.GroupByLabel)
        Me.OptionsGroup.Controls.Add(Me.SortCheck)
        Me.OptionsGroup.Controls.Add(Me.SortCombo)
        Me.OptionsGroup.Controls.Add(Me.SortLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(9, 111)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 93)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1144235074)
        '
        'GroupByCheck
        '
        Me.GroupByCheck.Location = New System.Drawing.Point(339, 61)
        Me.GroupByCheck.Name = CallerVerifier.GetString2(-1144793845)
        Me.GroupByCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.GroupByCheck.Size = New System.Drawing.Size(77, 19)
        Me.GroupByCheck.TabIndex = 104
        '
        'GroupByCombo
        '
        Me.GroupByCombo.Location = New System.Drawing.Point(97, 59)
        Me.GroupByCombo.Name = CallerVerifier.GetString2(-1144793829)
        Me.GroupByCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupByCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144368459), CallerVerifier.GetString2(-1144368536)})
        Me.GroupByCombo.Size = New System.Drawing.Size(233, 20)
        Me.GroupByCombo.TabIndex = 100
        '
        'GroupByLabel
        '
        Me.GroupByLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GroupByLabel.Location = New System.Drawing.Point(13, 62)
        Me.GroupByLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.GroupByLabel.Size = New System.Drawing.Size(54, 13)
        Me.GroupByLabel.TabIndex = 101
        Me.GroupByLabel.Text = CallerVerifier.GetString2(-1144793366)
        '
        'SortCheck
        '
        Me.SortCheck.Location = New System.Drawing.Point(339, 34)
        Me.SortCheck.Name = CallerVerifier.GetString2(-1144149267)
        Me.SortCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.SortCheck.Size = New System.Drawing.Size(77, 19)
        Me.SortCheck.TabIndex = 99
        '
        'SortCombo
        '
        Me.SortCombo.Location = New System.Drawing.Point(97, 33)
        Me.SortCombo.Name = CallerVerifier.GetString2(-1144149251)
        Me.SortCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144246832)})
        Me.SortCombo.Size = New System.Drawing.Size(233, 20)
        Me.SortCombo.TabIndex = 95
        '
        'SortLabel
        '
        Me.SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SortLabel.Location = New System.Drawing.Point(13, 36)
        Me.SortLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.SortLabel.Size = New System.Drawing.Size(54, 13)
        Me.SortLabel.TabIndex = 96
        Me.SortLabel.Text = CallerVerifier.GetString2(-1144149340)
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.PathEdit)
        Me.PathGroup.Controls.Add(Me.BrowseButton)
        Me.PathGroup.Location = New System.Drawing.Point(9, 210)
        Me.PathGroup.Name = CallerVerifier.GetString2(-1144149369)
        Me.PathGroup.Size = New System.Drawing.Size(446, 70)
        Me.PathGroup.TabIndex = 12
        Me.PathGroup.Text = CallerVerifier.GetString2(-1144149399)
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(5, 26)
        Me.PathLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.PathLabel.Size = New System.Drawing.Size(124, 13)
        Me.PathLabel.TabIndex = 269
        Me.PathLabel.Text = CallerVerifier.GetString2(-1144149428)
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(5, 45)
        Me.PathEdit.Name = CallerVerifier.GetString2(-1144149455)
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(410, 20)
        Me.PathEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(415, 45)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.GetBitmap0142()
        Me.CloseButton.Location = New System.Drawing.Point(180, 289)
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144793452)
        Me.CloseButton.Size = New System.Drawing.Size(112, 28)
        Me.CloseButton.TabIndex = 142
        Me.CloseButton.Text = CallerVerifier.GetString2(-1144793485)
        Me.CloseButton.Visible = False
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(8, 323)
        Me.ProgressGroup.Name = CallerVerifier.GetString2(-1144273765)
        Me.ProgressGroup.Size = New System.Drawing.Size(447, 60)
        Me.ProgressGroup.TabIndex = 141
        Me.ProgressGroup.Text = CallerVerifier.GetString2(-1144389499)
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 24)
        Me.ProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ReportOptionsForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 390)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.PathGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ListButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.TopGroup)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1144965715)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144965747)
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        CType(Me.ShowAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.GroupByCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupByCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupByCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupByCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupByLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SortCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
