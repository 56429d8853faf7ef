<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportExportForm2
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
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AppendVersionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeSummaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FirstDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OutputPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OutputPathLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.AppendVersionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeSummaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.AppendVersionCheck)
        Me.MainGroup.Controls.Add(Me.IncludeSummaryCheck)
        Me.MainGroup.Controls.Add(Me.SecondDateLabel)
        Me.MainGroup.Controls.Add(Me.SecondDateEdit)
        Me.MainGroup.Controls.Add(Me.FirstDateLabel)
        Me.MainGroup.Controls.Add(Me.FirstDateEdit)
        Me.MainGroup.Controls.Add(Me.TitleEdit)
        Me.MainGroup.Controls.Add(Me.TitleLabel)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = "GroupControl1"
        Me.MainGroup.Size = New System.Drawing.Size(395, 176)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "バックアップ設定"
        '
        'AppendVersionCheck
        '
        Me.AppendVersionCheck.EditValue = True
        Me.AppendVersionCheck.Location = New System.Drawing.Point(73, 140)
        Me.AppendVersionCheck.Name = CallerVerifier.GetString2(-1144503899)
        Me.AppendVersionCheck.Properties.Caption = CallerVerifier.GetString2(-1144503923)
        Me.AppendVersionCheck.Size = New System.Drawing.Size(167, 19)
        Me.AppendVersionCheck.TabIndex = 305
        '
        'IncludeSummaryCheck
        '
        Me.IncludeSummaryCheck.EditValue = True
        Me.IncludeSummaryCheck.Location = New System.Drawing.Point(73, 115)
        Me.IncludeSummaryCheck.Name = CallerVerifier.GetString2(-1144503952)
        Me.IncludeSummaryCheck.Properties.Caption = CallerVerifier.GetString2(-1144503993)
        Me.IncludeSummaryCheck.Size = New System.Drawing.Size(167, 19)
        Me.IncludeSummaryCheck.TabIndex = 304
        '
        'SecondDateLabel
        '
        Me.SecondDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondDateLabel.Location = New System.Drawing.Point(43, 92)
        Me.SecondDateLabel.Name = "LabelControl4"
        Me.SecondDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.SecondDateLabel.TabIndex = 303
        Me.SecondDateLabel.Text = "から"
        '
        'SecondDateEdit
        '
        Me.SecondDateEdit.EditValue = Nothing
        Me.SecondDateEdit.Location = New System.Drawing.Point(75, 89)
        Me.SecondDateEdit.Name = "dtStart"
        Me.SecondDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.SecondDateEdit.Properties.ShowWeekNumbers = True
        Me.SecondDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SecondDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.SecondDateEdit.TabIndex = 302
        Me.SecondDateEdit.TabStop = False
        '
        'FirstDateLabel
        '
        Me.FirstDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstDateLabel.Location = New System.Drawing.Point(43, 66)
        Me.FirstDateLabel.Name = "LabelControl3"
        Me.FirstDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.FirstDateLabel.TabIndex = 301
        Me.FirstDateLabel.Text = "まで"
        '
        'FirstDateEdit
        '
        Me.FirstDateEdit.EditValue = Nothing
        Me.FirstDateEdit.Location = New System.Drawing.Point(75, 63)
        Me.FirstDateEdit.Name = "dtEnd"
        Me.FirstDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirstDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.FirstDateEdit.Properties.ShowWeekNumbers = True
        Me.FirstDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FirstDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FirstDateEdit.TabIndex = 300
        Me.FirstDateEdit.TabStop = False
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(75, 37)
        Me.TitleEdit.Name = "txtFilter"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Size = New System.Drawing.Size(312, 20)
        Me.TitleEdit.TabIndex = 298
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(10, 40)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(52, 13)
        Me.TitleLabel.TabIndex = 299
        Me.TitleLabel.Text = "キーワード"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.GetBitmap1155()
        Me.SaveButton.Location = New System.Drawing.Point(293, 239)
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(106, 26)
        Me.SaveButton.TabIndex = 299
        Me.SaveButton.Text = "保存"
        '
        'OutputPathEdit
        '
        Me.OutputPathEdit.Location = New System.Drawing.Point(22, 213)
        Me.OutputPathEdit.Name = "txtFilename"
        Me.OutputPathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OutputPathEdit.Properties.MaxLength = 50
        Me.OutputPathEdit.Properties.ReadOnly = True
        Me.OutputPathEdit.Size = New System.Drawing.Size(377, 20)
        Me.OutputPathEdit.TabIndex = 304
        '
        'OutputPathLabel
        '
        Me.OutputPathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OutputPathLabel.Location = New System.Drawing.Point(22, 194)
        Me.OutputPathLabel.Name = "LabelControl6"
        Me.OutputPathLabel.Size = New System.Drawing.Size(134, 13)
        Me.OutputPathLabel.TabIndex = 305
        Me.OutputPathLabel.Text = "バックアップファイル名："
        '
        'ReportExportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 270)
        Me.Controls.Add(Me.OutputPathLabel)
        Me.Controls.Add(Me.OutputPathEdit)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.MainGroup)
        Me.MaximizeBox = False
        Me.Name = "ReportExportForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FileUpdateAssigned"
        Me.TopMost = True
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.AppendVersionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeSummaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FirstDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutputPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutputPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AppendVersionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeSummaryCheck As DevExpress.XtraEditors.CheckEdit
End Class
