<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm5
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
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.btnCreateAdvTableReport = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilePathGroup.SuspendLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.ItemsComboBox)
        Me.GroupControl2.Controls.Add(Me.ToLabel)
        Me.GroupControl2.Controls.Add(Me.FromLabel)
        Me.GroupControl2.Controls.Add(Me.EndDateEdit)
        Me.GroupControl2.Controls.Add(Me.StartDateEdit)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(337, 111)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Dane filtru:"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(14, 58)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl1.TabIndex = 99
        Me.LabelControl1.Text = "Wybierz typ przesunięcia:"
        '
        'ItemsComboBox
        '
        Me.ItemsComboBox.Location = New System.Drawing.Point(14, 76)
        Me.ItemsComboBox.Name = "ItemsComboBox"
        Me.ItemsComboBox.Properties.AllowMultiSelect = True
        Me.ItemsComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.ItemsComboBox.Properties.DropDownRows = 9
        Me.ItemsComboBox.Properties.SelectAllItemCaption = "(Zaznacz wszystko)"
        Me.ItemsComboBox.Size = New System.Drawing.Size(302, 20)
        Me.ItemsComboBox.TabIndex = 98
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(199, 53)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 97
        Me.ToLabel.Text = "koniec"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(199, 27)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 94
        Me.FromLabel.Text = "okres"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(231, 50)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "d"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "d"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 96
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(231, 24)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "d"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "d"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 95
        Me.StartDateEdit.TabStop = False
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.LoadBitmap094()
        Me.ExportButton.Location = New System.Drawing.Point(269, 243)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(145, 31)
        Me.ExportButton.TabIndex = 525
        Me.ExportButton.Text = "Eksport do Excel"
        '
        'FilePathGroup
        '
        Me.FilePathGroup.Controls.Add(Me.BrowseButton)
        Me.FilePathGroup.Controls.Add(Me.FilePathEdit)
        Me.FilePathGroup.Controls.Add(Me.FilePathLabel)
        Me.FilePathGroup.Location = New System.Drawing.Point(12, 158)
        Me.FilePathGroup.Name = "FilePathGroup"
        Me.FilePathGroup.Size = New System.Drawing.Size(402, 75)
        Me.FilePathGroup.TabIndex = 526
        Me.FilePathGroup.Text = "Plik docelowy:"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(354, 47)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(22, 20)
        Me.BrowseButton.TabIndex = 137
        Me.BrowseButton.Text = "..."
        Me.BrowseButton.ToolTip = "Wybierz miejsce zapisu oraz nadaj nazwę"
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(14, 47)
        Me.FilePathEdit.Name = "FilePathEdit"
        Me.FilePathEdit.Size = New System.Drawing.Size(340, 20)
        Me.FilePathEdit.TabIndex = 136
        '
        'FilePathLabel
        '
        Me.FilePathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilePathLabel.Location = New System.Drawing.Point(14, 28)
        Me.FilePathLabel.Name = "FilePathLabel"
        Me.FilePathLabel.Size = New System.Drawing.Size(85, 13)
        Me.FilePathLabel.TabIndex = 135
        Me.FilePathLabel.Text = "Wybierz plik do zapisu:"
        '
        'btnCreateAdvTableReport
        '
        Me.btnCreateAdvTableReport.Image = ImageResources.GetBitmap090()
        Me.btnCreateAdvTableReport.Location = New System.Drawing.Point(12, 243)
        Me.btnCreateAdvTableReport.Name = "btnCreateAdvTableReport"
        Me.btnCreateAdvTableReport.Size = New System.Drawing.Size(101, 31)
        Me.btnCreateAdvTableReport.TabIndex = 527
        Me.btnCreateAdvTableReport.Text = "Stwórz raport"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressLabel)
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(12, 280)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(402, 73)
        Me.ProgressGroup.TabIndex = 528
        Me.ProgressGroup.Text = "Eksport do programu Excel:"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 43)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(392, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(178, 24)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(36, 13)
        Me.ProgressLabel.TabIndex = 117
        Me.ProgressLabel.Text = "Postęp:"
        '
        'ExportForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 359)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.btnCreateAdvTableReport)
        Me.Controls.Add(Me.FilePathGroup)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.GroupControl2)
        Me.MaximizeBox = False
        Me.Name = "ExportForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Raport listy przesunięć niestandardowych"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilePathGroup.ResumeLayout(False)
        Me.FilePathGroup.PerformLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        Me.ProgressGroup.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCreateAdvTableReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
End Class
