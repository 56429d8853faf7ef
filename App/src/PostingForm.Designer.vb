<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PostingForm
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
        Me.PostRangeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PostAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndNextDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndPreviousDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartNextDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartPreviousDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MessageList = New DevExpress.XtraEditors.ListBoxControl()
        Me.PostProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.PostTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.TimeCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenDetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusImage = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.MessageList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PostRangeButton
        '
        Me.PostRangeButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PostRangeButton.Appearance.Options.UseFont = True
        Me.PostRangeButton.ImageOptions.Image = ImageResources.GetBitmap1015()
        Me.PostRangeButton.Location = New System.Drawing.Point(409, 26)
        Me.PostRangeButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PostRangeButton.Name = "SimpleButton1"
        Me.PostRangeButton.Size = New System.Drawing.Size(173, 50)
        Me.PostRangeButton.TabIndex = 525
        Me.PostRangeButton.Text = "Επιλεγμένες"
        '
        'PostAllButton
        '
        Me.PostAllButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PostAllButton.Appearance.Options.UseFont = True
        Me.PostAllButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.PostAllButton.Location = New System.Drawing.Point(589, 26)
        Me.PostAllButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PostAllButton.Name = "SimpleButton2"
        Me.PostAllButton.Size = New System.Drawing.Size(182, 50)
        Me.PostAllButton.TabIndex = 524
        Me.PostAllButton.Text = "Μηδενισμός"
        '
        'EndNextDayButton
        '
        Me.EndNextDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndNextDayButton.Appearance.Options.UseFont = True
        Me.EndNextDayButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.EndNextDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EndNextDayButton.Location = New System.Drawing.Point(301, 82)
        Me.EndNextDayButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndNextDayButton.Name = "SimpleButton1"
        Me.EndNextDayButton.Size = New System.Drawing.Size(52, 49)
        Me.EndNextDayButton.TabIndex = 533
        Me.EndNextDayButton.TabStop = False
        '
        'EndPreviousDayButton
        '
        Me.EndPreviousDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndPreviousDayButton.Appearance.Options.UseFont = True
        Me.EndPreviousDayButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.EndPreviousDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EndPreviousDayButton.Location = New System.Drawing.Point(241, 84)
        Me.EndPreviousDayButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndPreviousDayButton.Name = "SimpleButton2"
        Me.EndPreviousDayButton.Size = New System.Drawing.Size(52, 49)
        Me.EndPreviousDayButton.TabIndex = 532
        Me.EndPreviousDayButton.TabStop = False
        '
        'StartNextDayButton
        '
        Me.StartNextDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartNextDayButton.Appearance.Options.UseFont = True
        Me.StartNextDayButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.StartNextDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.StartNextDayButton.Location = New System.Drawing.Point(301, 26)
        Me.StartNextDayButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartNextDayButton.Name = "SimpleButton3"
        Me.StartNextDayButton.Size = New System.Drawing.Size(52, 49)
        Me.StartNextDayButton.TabIndex = 531
        Me.StartNextDayButton.TabStop = False
        '
        'StartPreviousDayButton
        '
        Me.StartPreviousDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartPreviousDayButton.Appearance.Options.UseFont = True
        Me.StartPreviousDayButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.StartPreviousDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.StartPreviousDayButton.Location = New System.Drawing.Point(241, 27)
        Me.StartPreviousDayButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartPreviousDayButton.Name = "SimpleButton4"
        Me.StartPreviousDayButton.Size = New System.Drawing.Size(52, 49)
        Me.StartPreviousDayButton.TabIndex = 530
        Me.StartPreviousDayButton.TabStop = False
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndDateLabel.Location = New System.Drawing.Point(15, 94)
        Me.EndDateLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndDateLabel.Name = "LabelControl2"
        Me.EndDateLabel.Size = New System.Drawing.Size(39, 24)
        Me.EndDateLabel.TabIndex = 529
        Me.EndDateLabel.Text = "Έως: "
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartDateLabel.Location = New System.Drawing.Point(15, 33)
        Me.StartDateLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartDateLabel.Name = "LabelControl1"
        Me.StartDateLabel.Size = New System.Drawing.Size(34, 24)
        Me.StartDateLabel.TabIndex = 527
        Me.StartDateLabel.Text = "Από: "
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(56, 30)
        Me.StartDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartDateEdit.Name = "DateEdit1"
        Me.StartDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateEdit.Properties.Appearance.Options.UseFont = True
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.Mask.BeepOnError = True
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.MaskSettings.Set("MaskManagerType", "DevExpress.XtraEditors.Mask.DateTimeMaskManager")
        Me.StartDateEdit.Size = New System.Drawing.Size(178, 42)
        Me.StartDateEdit.TabIndex = 526
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(56, 86)
        Me.EndDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndDateEdit.Name = "DateEdit2"
        Me.EndDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.Mask.BeepOnError = True
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.MaskSettings.Set("MaskManagerType", "DevExpress.XtraEditors.Mask.DateTimeMaskManager")
        Me.EndDateEdit.Size = New System.Drawing.Size(178, 42)
        Me.EndDateEdit.TabIndex = 528
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.MessageList)
        Me.DetailsGroup.Location = New System.Drawing.Point(1, 233)
        Me.DetailsGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailsGroup.Name = "GroupControl1"
        Me.DetailsGroup.Size = New System.Drawing.Size(772, 361)
        Me.DetailsGroup.TabIndex = 534
        Me.DetailsGroup.Text = "Αρχεία για μεταφορά:"
        '
        'MessageList
        '
        Me.MessageList.Appearance.Options.UseTextOptions = True
        Me.MessageList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MessageList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MessageList.ItemAutoHeight = True
        Me.MessageList.Location = New System.Drawing.Point(2, 28)
        Me.MessageList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MessageList.Name = "ListBoxControl1"
        Me.MessageList.Size = New System.Drawing.Size(768, 331)
        Me.MessageList.TabIndex = 0
        '
        'PostProgress
        '
        Me.PostProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PostProgress.Location = New System.Drawing.Point(1, 601)
        Me.PostProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PostProgress.Name = "ProgressBarControl1"
        Me.PostProgress.Properties.ShowTitle = True
        Me.PostProgress.Properties.Step = 1
        Me.PostProgress.Size = New System.Drawing.Size(770, 31)
        Me.PostProgress.TabIndex = 535
        '
        'PostTimeEdit
        '
        Me.PostTimeEdit.EditValue = New Date(2012, 7, 24, 12, 0, 0, 0)
        Me.PostTimeEdit.Location = New System.Drawing.Point(712, 84)
        Me.PostTimeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PostTimeEdit.Name = "TimeEdit1"
        Me.PostTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PostTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PostTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PostTimeEdit.Properties.MaskSettings.Set("MaskManagerType", "DevExpress.XtraEditors.Mask.DateTimeMaskManager")
        Me.PostTimeEdit.Size = New System.Drawing.Size(59, 24)
        Me.PostTimeEdit.TabIndex = 536
        '
        'TimeCaptionLabel
        '
        Me.TimeCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TimeCaptionLabel.Location = New System.Drawing.Point(665, 87)
        Me.TimeCaptionLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TimeCaptionLabel.Name = "LabelControl3"
        Me.TimeCaptionLabel.Size = New System.Drawing.Size(24, 16)
        Me.TimeCaptionLabel.TabIndex = 537
        Me.TimeCaptionLabel.Text = "Στις:"
        '
        'OpenDetailsButton
        '
        Me.OpenDetailsButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenDetailsButton.Appearance.Options.UseFont = True
        Me.OpenDetailsButton.ImageOptions.Image = ImageResources.LoadBitmap067()
        Me.OpenDetailsButton.Location = New System.Drawing.Point(409, 87)
        Me.OpenDetailsButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OpenDetailsButton.Name = "OpenDetailsButton"
        Me.OpenDetailsButton.Size = New System.Drawing.Size(236, 46)
        Me.OpenDetailsButton.TabIndex = 538
        Me.OpenDetailsButton.Text = "Εγγραφή Αρχείου στο Μητρώο "
        '
        'ShowLogButton
        '
        Me.ShowLogButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ShowLogButton.Appearance.Options.UseFont = True
        Me.ShowLogButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ShowLogButton.Location = New System.Drawing.Point(409, 140)
        Me.ShowLogButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ShowLogButton.Name = "ShowLogButton"
        Me.ShowLogButton.Size = New System.Drawing.Size(362, 42)
        Me.ShowLogButton.TabIndex = 539
        Me.ShowLogButton.Text = "Ανάκτηση αριθμού παραστατικών Μητρώο"
        Me.ShowLogButton.Visible = False
        '
        'StatusImage
        '
        Me.StatusImage.EditValue = ImageResources.GetBitmap0022()
        Me.StatusImage.Location = New System.Drawing.Point(268, 139)
        Me.StatusImage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusImage.Name = "PictureEdit1"
        Me.StatusImage.Size = New System.Drawing.Size(85, 85)
        Me.StatusImage.TabIndex = 617
        Me.StatusImage.Visible = False
        '
        'PostingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(779, 635)
        Me.Controls.Add(Me.StatusImage)
        Me.Controls.Add(Me.ShowLogButton)
        Me.Controls.Add(Me.OpenDetailsButton)
        Me.Controls.Add(Me.TimeCaptionLabel)
        Me.Controls.Add(Me.PostTimeEdit)
        Me.Controls.Add(Me.PostProgress)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.EndNextDayButton)
        Me.Controls.Add(Me.EndPreviousDayButton)
        Me.Controls.Add(Me.StartNextDayButton)
        Me.Controls.Add(Me.StartPreviousDayButton)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.StartDateEdit)
        Me.Controls.Add(Me.EndDateEdit)
        Me.Controls.Add(Me.PostRangeButton)
        Me.Controls.Add(Me.PostAllButton)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PostingForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Παραστατικά Έκδοσης προς Μητρώο"
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        CType(Me.MessageList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PostRangeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PostAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndNextDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndPreviousDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartNextDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartPreviousDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MessageList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PostProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PostTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents TimeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenDetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowLogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusImage As DevExpress.XtraEditors.PictureEdit
End Class
