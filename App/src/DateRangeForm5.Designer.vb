<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm5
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
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GroupHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New System.Windows.Forms.Label()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateRangeGroup.SuspendLayout()
        CType(Me.ReferenceDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(94, 79)
        Me.StartDateLabel.Name = "Label3"
        Me.StartDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.StartDateLabel.TabIndex = 97
        Me.StartDateLabel.Text = "Tarih"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(94, 53)
        Me.EndDateLabel.Name = "Label4"
        Me.EndDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.EndDateLabel.TabIndex = 94
        Me.EndDateLabel.Text = "Tarih"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(136, 76)
        Me.StartDateEdit.Name = "tarih1"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 96
        Me.StartDateEdit.TabStop = False
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(136, 50)
        Me.EndDateEdit.Name = "tarih2"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 95
        Me.EndDateEdit.TabStop = False
        '
        'SubmitButton
        '
        Me.SubmitButton.Image = ImageResources.GetBitmap084()
        Me.SubmitButton.Location = New System.Drawing.Point(459, 128)
        Me.SubmitButton.Name = "Ara"
        Me.SubmitButton.Size = New System.Drawing.Size(131, 31)
        Me.SubmitButton.TabIndex = 98
        Me.SubmitButton.Text = "Ara"
        '
        'DateRangeGroup
        '
        Me.DateRangeGroup.Controls.Add(Me.NoteLabel)
        Me.DateRangeGroup.Controls.Add(Me.GroupHintLabel)
        Me.DateRangeGroup.Controls.Add(Me.ReferenceDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.EndDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.StartDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.StartDateLabel)
        Me.DateRangeGroup.Controls.Add(Me.EndDateLabel)
        Me.DateRangeGroup.Location = New System.Drawing.Point(1, 3)
        Me.DateRangeGroup.Name = "GroupControl2"
        Me.DateRangeGroup.Size = New System.Drawing.Size(589, 119)
        Me.DateRangeGroup.TabIndex = 99
        Me.DateRangeGroup.Text = "Firma"
        '
        'GroupHintLabel
        '
        Me.GroupHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GroupHintLabel.Location = New System.Drawing.Point(12, 27)
        Me.GroupHintLabel.Name = "LabelControl9"
        Me.GroupHintLabel.Size = New System.Drawing.Size(108, 13)
        Me.GroupHintLabel.TabIndex = 268
        Me.GroupHintLabel.Text = "Müşteri Sipariş No"
        '
        'ReferenceDateEdit
        '
        Me.ReferenceDateEdit.Location = New System.Drawing.Point(136, 24)
        Me.ReferenceDateEdit.Name = "txtsirket"
        Me.ReferenceDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceDateEdit.Properties.ReadOnly = True
        Me.ReferenceDateEdit.Size = New System.Drawing.Size(448, 20)
        Me.ReferenceDateEdit.TabIndex = 267
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Location = New System.Drawing.Point(133, 99)
        Me.NoteLabel.Name = "Label1"
        Me.NoteLabel.Size = New System.Drawing.Size(423, 13)
        Me.NoteLabel.TabIndex = 269
        Me.NoteLabel.Text = "Teslim Tarihi  ile Bilgi girilmeyen seçilen tarih aralığındaki tüm kayıtları getir" & _
    "ir"
        '
        'DateRangeForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 162)
        Me.Controls.Add(Me.DateRangeGroup)
        Me.Controls.Add(Me.SubmitButton)
        Me.MaximizeBox = False
        Me.Name = "DateRangeForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Büyü Üretim Rapor Araması"
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateRangeGroup.ResumeLayout(False)
        Me.DateRangeGroup.PerformLayout()
        CType(Me.ReferenceDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
End Class
