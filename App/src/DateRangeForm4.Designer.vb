<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm4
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
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ValueMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateUpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateDownButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateUpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateDownButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndCaption = New DevExpress.XtraEditors.LabelControl()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartCaption = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpCaption = New DevExpress.XtraEditors.LabelControl()
        Me.ChoiceLookup = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.ValueMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChoiceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CriteriaGroup.Controls.Add(Me.ValueMemo)
        Me.CriteriaGroup.Location = New System.Drawing.Point(2, 119)
        Me.CriteriaGroup.Name = "GroupControl1"
        Me.CriteriaGroup.Size = New System.Drawing.Size(518, 220)
        Me.CriteriaGroup.TabIndex = 607
        '
        'ValueMemo
        '
        Me.ValueMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValueMemo.Location = New System.Drawing.Point(2, 23)
        Me.ValueMemo.Name = "RemarksMemoEdit"
        Me.ValueMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueMemo.Properties.Appearance.Options.UseFont = True
        Me.ValueMemo.Size = New System.Drawing.Size(514, 195)
        Me.ValueMemo.TabIndex = 92
        Me.ValueMemo.TabStop = False
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Controls.Add(Me.OkButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(2, 345)
        Me.ButtonPanel.Name = "PanelControl2"
        Me.ButtonPanel.Size = New System.Drawing.Size(518, 69)
        Me.ButtonPanel.TabIndex = 608
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.ImageOptions.Image = ImageResources.BitmapResource005
        Me.CancelButton.Location = New System.Drawing.Point(179, 7)
        Me.CancelButton.Name = "ExitSimpleButton"
        Me.CancelButton.Size = New System.Drawing.Size(141, 57)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Exit    "
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Enabled = False
        Me.OkButton.ImageOptions.Image = ImageResources.LoadBitmap095
        Me.OkButton.Location = New System.Drawing.Point(8, 7)
        Me.OkButton.Name = "AcceptSimpleButton"
        Me.OkButton.Size = New System.Drawing.Size(163, 57)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Accept Qty"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.Appearance.Options.UseForeColor = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndDateLabel.Location = New System.Drawing.Point(10, 53)
        Me.EndDateLabel.Name = "LabelControl3"
        Me.EndDateLabel.Size = New System.Drawing.Size(47, 16)
        Me.EndDateLabel.TabIndex = 618
        Me.EndDateLabel.Text = "ERROR"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.Appearance.Options.UseForeColor = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartDateLabel.Location = New System.Drawing.Point(10, 24)
        Me.StartDateLabel.Name = "LabelControl2"
        Me.StartDateLabel.Size = New System.Drawing.Size(47, 16)
        Me.StartDateLabel.TabIndex = 617
        Me.StartDateLabel.Text = "ERROR"
        '
        'EndDateUpButton
        '
        Me.EndDateUpButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateUpButton.Appearance.Options.UseFont = True
        Me.EndDateUpButton.ImageOptions.Image = ImageResources.GetBitmap573
        Me.EndDateUpButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.EndDateUpButton.Location = New System.Drawing.Point(328, 53)
        Me.EndDateUpButton.Name = "SimpleButton4"
        Me.EndDateUpButton.Size = New System.Drawing.Size(40, 34)
        Me.EndDateUpButton.TabIndex = 616
        Me.EndDateUpButton.TabStop = False
        '
        'EndDateDownButton
        '
        Me.EndDateDownButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateDownButton.Appearance.Options.UseFont = True
        Me.EndDateDownButton.ImageOptions.Image = ImageResources.GetBitmap623
        Me.EndDateDownButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.EndDateDownButton.Location = New System.Drawing.Point(282, 53)
        Me.EndDateDownButton.Name = "SimpleButton3"
        Me.EndDateDownButton.Size = New System.Drawing.Size(40, 34)
        Me.EndDateDownButton.TabIndex = 615
        Me.EndDateDownButton.TabStop = False
        '
        'StartDateUpButton
        '
        Me.StartDateUpButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateUpButton.Appearance.Options.UseFont = True
        Me.StartDateUpButton.ImageOptions.Image = ImageResources.GetBitmap573
        Me.StartDateUpButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.StartDateUpButton.Location = New System.Drawing.Point(328, 13)
        Me.StartDateUpButton.Name = "SimpleButton2"
        Me.StartDateUpButton.Size = New System.Drawing.Size(40, 34)
        Me.StartDateUpButton.TabIndex = 614
        Me.StartDateUpButton.TabStop = False
        '
        'StartDateDownButton
        '
        Me.StartDateDownButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateDownButton.Appearance.Options.UseFont = True
        Me.StartDateDownButton.ImageOptions.Image = ImageResources.GetBitmap623
        Me.StartDateDownButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.StartDateDownButton.Location = New System.Drawing.Point(282, 13)
        Me.StartDateDownButton.Name = "SimpleButton1"
        Me.StartDateDownButton.Size = New System.Drawing.Size(40, 34)
        Me.StartDateDownButton.TabIndex = 613
        Me.StartDateDownButton.TabStop = False
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(163, 53)
        Me.EndDate.Name = "ToDateEdit"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDate.Properties.Appearance.Options.UseFont = True
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.MaskSettings.Set("mask", "dd-MM-yyyy")
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(113, 26)
        Me.EndDate.TabIndex = 611
        '
        'EndCaption
        '
        Me.EndCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndCaption.Appearance.Options.UseFont = True
        Me.EndCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndCaption.Location = New System.Drawing.Point(72, 56)
        Me.EndCaption.Name = "SimpleButton7"
        Me.EndCaption.Size = New System.Drawing.Size(76, 16)
        Me.EndCaption.TabIndex = 612
        Me.EndCaption.Text = "Check Date"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(163, 21)
        Me.StartDate.Name = "FromDateEdit"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDate.Properties.Appearance.Options.UseFont = True
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.MaskSettings.Set("mask", "dd-MM-yyyy")
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(113, 26)
        Me.StartDate.TabIndex = 609
        '
        'StartCaption
        '
        Me.StartCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartCaption.Appearance.Options.UseFont = True
        Me.StartCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartCaption.Location = New System.Drawing.Point(72, 24)
        Me.StartCaption.Name = "LabelControl4"
        Me.StartCaption.Size = New System.Drawing.Size(72, 16)
        Me.StartCaption.TabIndex = 610
        Me.StartCaption.Text = "Check Date"
        '
        'LookUpCaption
        '
        Me.LookUpCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookUpCaption.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LookUpCaption.Appearance.Options.UseFont = True
        Me.LookUpCaption.Appearance.Options.UseForeColor = True
        Me.LookUpCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LookUpCaption.Location = New System.Drawing.Point(75, 95)
        Me.LookUpCaption.Name = "SimpleButton8"
        Me.LookUpCaption.Size = New System.Drawing.Size(64, 13)
        Me.LookUpCaption.TabIndex = 620
        Me.LookUpCaption.Text = "Customer"
        '
        'ChoiceLookup
        '
        Me.ChoiceLookup.Location = New System.Drawing.Point(163, 93)
        Me.ChoiceLookup.Name = "CustomerLookUpEdit"
        Me.ChoiceLookup.Properties.BestFitRowCount = 100
        Me.ChoiceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceLookup.Properties.DropDownRows = 10
        Me.ChoiceLookup.Properties.NullText = ""
        Me.ChoiceLookup.Properties.ValidateOnEnterKey = True
        Me.ChoiceLookup.Size = New System.Drawing.Size(205, 20)
        Me.ChoiceLookup.TabIndex = 619
        '
        'DateRangeForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 416)
        Me.Controls.Add(Me.LookUpCaption)
        Me.Controls.Add(Me.ChoiceLookup)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.EndDateUpButton)
        Me.Controls.Add(Me.EndDateDownButton)
        Me.Controls.Add(Me.StartDateUpButton)
        Me.Controls.Add(Me.StartDateDownButton)
        Me.Controls.Add(Me.EndDate)
        Me.Controls.Add(Me.EndCaption)
        Me.Controls.Add(Me.StartDate)
        Me.Controls.Add(Me.StartCaption)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.KeyPreview = True
        Me.Name = "Debit_Credit_Note_Qty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confirm Qty"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        CType(Me.ValueMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChoiceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ValueMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateUpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateDownButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDateUpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDateDownButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChoiceLookup As DevExpress.XtraEditors.LookUpEdit
End Class
