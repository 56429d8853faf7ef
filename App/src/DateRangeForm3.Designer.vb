<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm3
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
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StartLabel.Location = New System.Drawing.Point(52, 33)
        Me.StartLabel.Name = "Label3"
        Me.StartLabel.Size = New System.Drawing.Size(58, 13)
        Me.StartLabel.TabIndex = 321
        Me.StartLabel.Text = "Giriş Tarihi"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(120, 30)
        Me.StartDate.Name = "DateEdit2"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 320
        '
        'EndLabel
        '
        Me.EndLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EndLabel.Location = New System.Drawing.Point(52, 59)
        Me.EndLabel.Name = "Label2"
        Me.EndLabel.Size = New System.Drawing.Size(58, 13)
        Me.EndLabel.TabIndex = 319
        Me.EndLabel.Text = "Çıkış Tarihi"
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(120, 56)
        Me.EndDate.Name = "DateEdit7"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 318
        '
        'RunButton
        '
        Me.RunButton.Image = ImageResources.GetBitmap001()
        Me.RunButton.Location = New System.Drawing.Point(229, 40)
        Me.RunButton.Name = "SimpleButton2"
        Me.RunButton.Size = New System.Drawing.Size(116, 32)
        Me.RunButton.TabIndex = 322
        Me.RunButton.Text = "Tarihleri  Ata"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(36, 11)
        Me.WarningLabel.Name = "LabelControl1"
        Me.WarningLabel.Size = New System.Drawing.Size(257, 13)
        Me.WarningLabel.TabIndex = 323
        Me.WarningLabel.Text = "Aşağıdaki alanlarda yapacağınız değişiklikler uygulanır."
        '
        'DateRangeForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 105)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.StartLabel)
        Me.Controls.Add(Me.StartDate)
        Me.Controls.Add(Me.EndLabel)
        Me.Controls.Add(Me.EndDate)
        Me.MaximizeBox = False
        Me.Name = "DateRangeForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TOPLU TARİF GÜNCELLE"
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
End Class
