<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm7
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ActionButton)
        Me.GroupControl1.Controls.Add(Me.StartDateLabel)
        Me.GroupControl1.Controls.Add(Me.StartDateEdit)
        Me.GroupControl1.Controls.Add(Me.EndDateLabel)
        Me.GroupControl1.Controls.Add(Me.EndDateEdit)
        Me.GroupControl1.Controls.Add(Me.NameEdit)
        Me.GroupControl1.Controls.Add(Me.NameLabel)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupControl1.Size = New System.Drawing.Size(327, 133)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = CallerVerifier.GetString2(-1142896343)
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.StartDateLabel.Location = New System.Drawing.Point(47, 88)
        Me.StartDateLabel.Name = CallerVerifier.GetString2(-1144237137)
        Me.StartDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartDateLabel.TabIndex = 297
        Me.StartDateLabel.Text = CallerVerifier.GetString2(-1144058909)
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(79, 85)
        Me.StartDateEdit.Name = CallerVerifier.GetString2(-1144504012)
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 296
        Me.StartDateEdit.TabStop = False
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.EndDateLabel.Location = New System.Drawing.Point(47, 62)
        Me.EndDateLabel.Name = CallerVerifier.GetString2(-1144232071)
        Me.EndDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.EndDateLabel.TabIndex = 295
        Me.EndDateLabel.Text = CallerVerifier.GetString2(-1144058935)
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(79, 59)
        Me.EndDateEdit.Name = CallerVerifier.GetString2(-1144342097)
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 294
        Me.EndDateEdit.TabStop = False
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(79, 33)
        Me.NameEdit.Name = CallerVerifier.GetString2(-1144504057)
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.MaxLength = 50
        Me.NameEdit.Size = New System.Drawing.Size(232, 20)
        Me.NameEdit.TabIndex = 292
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.NameLabel.Location = New System.Drawing.Point(14, 36)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144240390)
        Me.NameLabel.Size = New System.Drawing.Size(52, 13)
        Me.NameLabel.TabIndex = 293
        Me.NameLabel.Text = CallerVerifier.GetString2(-1144246832)
        '
        'ActionButton
        '
        Me.ActionButton.Image = ImageResources.LoadBitmap094()
        Me.ActionButton.Location = New System.Drawing.Point(210, 96)
        Me.ActionButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ActionButton.Size = New System.Drawing.Size(100, 26)
        Me.ActionButton.TabIndex = 298
        Me.ActionButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        '
        'DateRangeForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 133)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1142896372)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142896343)
        Me.TopMost = True
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionButton As DevExpress.XtraEditors.SimpleButton
End Class
