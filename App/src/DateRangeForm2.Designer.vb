<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DateRangeForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DayCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartIncreaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDecreaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndIncreaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDecreaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.GetOkBitmap()
        Me.SaveButton.Location = New System.Drawing.Point(113, 147)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(113, 34)
        Me.SaveButton.TabIndex = 604
        Me.SaveButton.Text = "Ok +Taxes"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(26, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(5, 13)
        Me.TitleLabel.TabIndex = 605
        Me.TitleLabel.Text = " "
        '
        'ResourceLabel
        '
        Me.ResourceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResourceLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ResourceLabel.Appearance.Options.UseFont = True
        Me.ResourceLabel.Appearance.Options.UseForeColor = True
        Me.ResourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ResourceLabel.Location = New System.Drawing.Point(26, 31)
        Me.ResourceLabel.Name = "ResourceLabel"
        Me.ResourceLabel.Size = New System.Drawing.Size(5, 13)
        Me.ResourceLabel.TabIndex = 606
        Me.ResourceLabel.Text = " "
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.Appearance.Options.UseForeColor = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartDateLabel.Location = New System.Drawing.Point(19, 101)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(47, 16)
        Me.StartDateLabel.TabIndex = 617
        Me.StartDateLabel.Text = "LabelControl6"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.Appearance.Options.UseForeColor = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndDateLabel.Location = New System.Drawing.Point(19, 72)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(47, 16)
        Me.EndDateLabel.TabIndex = 616
        Me.EndDateLabel.Text = "LabelControl6"
        '
        'DayCountLabel
        '
        Me.DayCountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DayCountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DayCountLabel.Appearance.Options.UseFont = True
        Me.DayCountLabel.Appearance.Options.UseForeColor = True
        Me.DayCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DayCountLabel.Location = New System.Drawing.Point(113, 47)
        Me.DayCountLabel.Name = "DayCountLabel"
        Me.DayCountLabel.Size = New System.Drawing.Size(102, 16)
        Me.DayCountLabel.TabIndex = 615
        Me.DayCountLabel.Text = "LabelControl9"
        '
        'StartIncreaseButton
        '
        Me.StartIncreaseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartIncreaseButton.Appearance.Options.UseFont = True
        Me.StartIncreaseButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.StartIncreaseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.StartIncreaseButton.Location = New System.Drawing.Point(278, 101)
        Me.StartIncreaseButton.Name = "StartIncreaseButton"
        Me.StartIncreaseButton.Size = New System.Drawing.Size(40, 34)
        Me.StartIncreaseButton.TabIndex = 614
        Me.StartIncreaseButton.TabStop = False
        '
        'StartDecreaseButton
        '
        Me.StartDecreaseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDecreaseButton.Appearance.Options.UseFont = True
        Me.StartDecreaseButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.StartDecreaseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.StartDecreaseButton.Location = New System.Drawing.Point(232, 101)
        Me.StartDecreaseButton.Name = "StartDecreaseButton"
        Me.StartDecreaseButton.Size = New System.Drawing.Size(40, 34)
        Me.StartDecreaseButton.TabIndex = 613
        Me.StartDecreaseButton.TabStop = False
        '
        'EndIncreaseButton
        '
        Me.EndIncreaseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndIncreaseButton.Appearance.Options.UseFont = True
        Me.EndIncreaseButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.EndIncreaseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EndIncreaseButton.Location = New System.Drawing.Point(278, 61)
        Me.EndIncreaseButton.Name = "EndIncreaseButton"
        Me.EndIncreaseButton.Size = New System.Drawing.Size(40, 34)
        Me.EndIncreaseButton.TabIndex = 612
        Me.EndIncreaseButton.TabStop = False
        '
        'EndDecreaseButton
        '
        Me.EndDecreaseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDecreaseButton.Appearance.Options.UseFont = True
        Me.EndDecreaseButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.EndDecreaseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EndDecreaseButton.Location = New System.Drawing.Point(232, 61)
        Me.EndDecreaseButton.Name = "EndDecreaseButton"
        Me.EndDecreaseButton.Size = New System.Drawing.Size(40, 34)
        Me.EndDecreaseButton.TabIndex = 611
        Me.EndDecreaseButton.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(113, 101)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateEdit.Properties.Appearance.Options.UseFont = True
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "D"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "D"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.MaskSettings.Set("MaskManagerType", "D")
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(113, 26)
        Me.StartDateEdit.TabIndex = 609
        '
        'StartCaptionLabel
        '
        Me.StartCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartCaptionLabel.Appearance.Options.UseFont = True
        Me.StartCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartCaptionLabel.Location = New System.Drawing.Point(81, 104)
        Me.StartCaptionLabel.Name = "StartCaptionLabel"
        Me.StartCaptionLabel.Size = New System.Drawing.Size(22, 16)
        Me.StartCaptionLabel.TabIndex = 610
        Me.StartCaptionLabel.Text = "Au:"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(113, 69)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "D"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "D"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.MaskSettings.Set("MaskManagerType", "D")
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(113, 26)
        Me.EndDateEdit.TabIndex = 607
        '
        'EndCaptionLabel
        '
        Me.EndCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndCaptionLabel.Appearance.Options.UseFont = True
        Me.EndCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndCaptionLabel.Location = New System.Drawing.Point(81, 72)
        Me.EndCaptionLabel.Name = "EndCaptionLabel"
        Me.EndCaptionLabel.Size = New System.Drawing.Size(22, 16)
        Me.EndCaptionLabel.TabIndex = 608
        Me.EndCaptionLabel.Text = "Du:"
        '
        'DateRangeForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 202)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.DayCountLabel)
        Me.Controls.Add(Me.StartIncreaseButton)
        Me.Controls.Add(Me.StartDecreaseButton)
        Me.Controls.Add(Me.EndIncreaseButton)
        Me.Controls.Add(Me.EndDecreaseButton)
        Me.Controls.Add(Me.StartDateEdit)
        Me.Controls.Add(Me.StartCaptionLabel)
        Me.Controls.Add(Me.EndDateEdit)
        Me.Controls.Add(Me.EndCaptionLabel)
        Me.Controls.Add(Me.ResourceLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Name = "DateRangeForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova Prenotazione"
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DayCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartIncreaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDecreaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndIncreaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDecreaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndCaptionLabel As DevExpress.XtraEditors.LabelControl
End Class
