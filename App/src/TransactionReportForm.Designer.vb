<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TransactionReportForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransactionReportForm))
        Me.CopyDateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ToDateValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromDateValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToNextDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToPreviousDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromNextDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromPreviousDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchToButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchFromButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MerchantLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.MerchantLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TransactionKindLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TransactionKindLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.MerchantLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionKindLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CopyDateButton
        '
        Me.CopyDateButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CopyDateButton.Appearance.Options.UseFont = True
        Me.CopyDateButton.ImageOptions.Image = ImageResources.GetBitmap593()
        Me.CopyDateButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CopyDateButton.Location = New System.Drawing.Point(206, 181)
        Me.CopyDateButton.Name = "CopyDateButton"
        Me.CopyDateButton.Size = New System.Drawing.Size(32, 30)
        Me.CopyDateButton.TabIndex = 592
        Me.CopyDateButton.TabStop = False
        Me.CopyDateButton.ToolTip = "Email Sales Transaction List"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 411)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(254, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'ToDateValueLabel
        '
        Me.ToDateValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToDateValueLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ToDateValueLabel.Appearance.Options.UseFont = True
        Me.ToDateValueLabel.Appearance.Options.UseForeColor = True
        Me.ToDateValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ToDateValueLabel.Location = New System.Drawing.Point(7, 192)
        Me.ToDateValueLabel.Name = "ToDateValueLabel"
        Me.ToDateValueLabel.Size = New System.Drawing.Size(47, 16)
        Me.ToDateValueLabel.TabIndex = 591
        Me.ToDateValueLabel.Text = "Total: 0"
        '
        'SearchButton
        '
        Me.SearchButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchButton.Appearance.Options.UseFont = True
        Me.SearchButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SearchButton.ImageOptions.Image = ImageResources.GetBitmap1075()
        Me.SearchButton.Location = New System.Drawing.Point(7, 263)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(243, 64)
        Me.SearchButton.TabIndex = 122
        Me.SearchButton.Text = "&Search"
        '
        'FromDateValueLabel
        '
        Me.FromDateValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FromDateValueLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FromDateValueLabel.Appearance.Options.UseFont = True
        Me.FromDateValueLabel.Appearance.Options.UseForeColor = True
        Me.FromDateValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FromDateValueLabel.Location = New System.Drawing.Point(7, 116)
        Me.FromDateValueLabel.Name = "FromDateValueLabel"
        Me.FromDateValueLabel.Size = New System.Drawing.Size(47, 16)
        Me.FromDateValueLabel.TabIndex = 590
        Me.FromDateValueLabel.Text = "Total: 0"
        '
        'ToNextDayButton
        '
        Me.ToNextDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToNextDayButton.Appearance.Options.UseFont = True
        Me.ToNextDayButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.ToNextDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ToNextDayButton.Location = New System.Drawing.Point(147, 177)
        Me.ToNextDayButton.Name = "ToNextDayButton"
        Me.ToNextDayButton.Size = New System.Drawing.Size(43, 34)
        Me.ToNextDayButton.TabIndex = 121
        Me.ToNextDayButton.TabStop = False
        '
        'ToPreviousDayButton
        '
        Me.ToPreviousDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToPreviousDayButton.Appearance.Options.UseFont = True
        Me.ToPreviousDayButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.ToPreviousDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ToPreviousDayButton.Location = New System.Drawing.Point(98, 177)
        Me.ToPreviousDayButton.Name = "ToPreviousDayButton"
        Me.ToPreviousDayButton.Size = New System.Drawing.Size(43, 34)
        Me.ToPreviousDayButton.TabIndex = 120
        Me.ToPreviousDayButton.TabStop = False
        '
        'FromNextDayButton
        '
        Me.FromNextDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FromNextDayButton.Appearance.Options.UseFont = True
        Me.FromNextDayButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.FromNextDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FromNextDayButton.Location = New System.Drawing.Point(147, 98)
        Me.FromNextDayButton.Name = "FromNextDayButton"
        Me.FromNextDayButton.Size = New System.Drawing.Size(43, 34)
        Me.FromNextDayButton.TabIndex = 119
        Me.FromNextDayButton.TabStop = False
        '
        'FromPreviousDayButton
        '
        Me.FromPreviousDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FromPreviousDayButton.Appearance.Options.UseFont = True
        Me.FromPreviousDayButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.FromPreviousDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FromPreviousDayButton.Location = New System.Drawing.Point(98, 98)
        Me.FromPreviousDayButton.Name = "FromPreviousDayButton"
        Me.FromPreviousDayButton.Size = New System.Drawing.Size(43, 34)
        Me.FromPreviousDayButton.TabIndex = 118
        Me.FromPreviousDayButton.TabStop = False
        '
        'SearchToButton
        '
        Me.SearchToButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SearchToButton.Appearance.Options.UseFont = True
        Me.SearchToButton.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.SearchToButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SearchToButton.Location = New System.Drawing.Point(196, 213)
        Me.SearchToButton.Name = "SearchToButton"
        Me.SearchToButton.Size = New System.Drawing.Size(53, 44)
        Me.SearchToButton.TabIndex = 117
        Me.SearchToButton.TabStop = False
        '
        'SearchFromButton
        '
        Me.SearchFromButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SearchFromButton.Appearance.Options.UseFont = True
        Me.SearchFromButton.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.SearchFromButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SearchFromButton.Location = New System.Drawing.Point(196, 135)
        Me.SearchFromButton.Name = "SearchFromButton"
        Me.SearchFromButton.Size = New System.Drawing.Size(53, 44)
        Me.SearchFromButton.TabIndex = 116
        Me.SearchFromButton.TabStop = False
        '
        'ToLabel
        '
        Me.ToLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToLabel.Appearance.Options.UseFont = True
        Me.ToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ToLabel.Location = New System.Drawing.Point(8, 222)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(36, 23)
        Me.ToLabel.TabIndex = 115
        Me.ToLabel.Text = "To  :"
        '
        'FromLabel
        '
        Me.FromLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FromLabel.Appearance.Options.UseFont = True
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FromLabel.Location = New System.Drawing.Point(10, 142)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(32, 23)
        Me.FromLabel.TabIndex = 111
        Me.FromLabel.Text = "Frm  :"
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(49, 139)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FromDateEdit.Properties.Appearance.Options.UseFont = True
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Properties.Mask.BeepOnError = True
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.MaskSettings.Set("DateTimeMaskManager", "g")
        Me.FromDateEdit.Size = New System.Drawing.Size(141, 32)
        Me.FromDateEdit.TabIndex = 110
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(49, 217)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToDateEdit.Properties.Appearance.Options.UseFont = True
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Properties.Mask.BeepOnError = True
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.MaskSettings.Set("DateTimeMaskManager", "g")
        Me.ToDateEdit.Size = New System.Drawing.Size(141, 32)
        Me.ToDateEdit.TabIndex = 113
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.ImageOptions.Image = ImageResources.BitmapResource005()
        Me.CloseButton.Location = New System.Drawing.Point(6, 333)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(244, 65)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Clos&e"
        '
        'FilterGroup
        '
        Me.FilterGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroup.Controls.Add(Me.MerchantLookUp)
        Me.FilterGroup.Controls.Add(Me.MerchantLabel)
        Me.FilterGroup.Controls.Add(Me.TransactionKindLookUp)
        Me.FilterGroup.Controls.Add(Me.TransactionKindLabel)
        Me.FilterGroup.Controls.Add(Me.CopyDateButton)
        Me.FilterGroup.Controls.Add(Me.FromDateEdit)
        Me.FilterGroup.Controls.Add(Me.CloseButton)
        Me.FilterGroup.Controls.Add(Me.ToDateEdit)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateValueLabel)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.SearchButton)
        Me.FilterGroup.Controls.Add(Me.SearchFromButton)
        Me.FilterGroup.Controls.Add(Me.FromDateValueLabel)
        Me.FilterGroup.Controls.Add(Me.SearchToButton)
        Me.FilterGroup.Controls.Add(Me.ToNextDayButton)
        Me.FilterGroup.Controls.Add(Me.FromPreviousDayButton)
        Me.FilterGroup.Controls.Add(Me.ToPreviousDayButton)
        Me.FilterGroup.Controls.Add(Me.FromNextDayButton)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 2)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(254, 403)
        Me.FilterGroup.TabIndex = 7
        Me.FilterGroup.Text = "&Search"
        '
        'MerchantLookUp
        '
        Me.MerchantLookUp.Location = New System.Drawing.Point(70, 26)
        Me.MerchantLookUp.Name = "MerchantLookUp"
        Me.MerchantLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MerchantLookUp.Properties.Appearance.Options.UseFont = True
        Me.MerchantLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MerchantLookUp.Properties.NullText = String.Empty
        Me.MerchantLookUp.Size = New System.Drawing.Size(179, 26)
        ToolTipTitleItem1.Text = "Info"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select an item from the list."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.MerchantLookUp.SuperTip = SuperToolTip1
        Me.MerchantLookUp.TabIndex = 595
        '
        'MerchantLabel
        '
        Me.MerchantLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MerchantLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.MerchantLabel.Appearance.Options.UseFont = True
        Me.MerchantLabel.Appearance.Options.UseForeColor = True
        Me.MerchantLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MerchantLabel.Location = New System.Drawing.Point(8, 26)
        Me.MerchantLabel.Name = "MerchantLabel"
        Me.MerchantLabel.Size = New System.Drawing.Size(35, 23)
        Me.MerchantLabel.TabIndex = 596
        Me.MerchantLabel.Text = "TID"
        '
        'TransactionKindLookUp
        '
        Me.TransactionKindLookUp.Location = New System.Drawing.Point(70, 58)
        Me.TransactionKindLookUp.Name = "TransactionKindLookUp"
        Me.TransactionKindLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TransactionKindLookUp.Properties.Appearance.Options.UseFont = True
        Me.TransactionKindLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TransactionKindLookUp.Properties.NullText = String.Empty
        Me.TransactionKindLookUp.Size = New System.Drawing.Size(179, 26)
        ToolTipTitleItem2.Text = "Info"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Select an item from the list."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TransactionKindLookUp.SuperTip = SuperToolTip2
        Me.TransactionKindLookUp.TabIndex = 593
        '
        'TransactionKindLabel
        '
        Me.TransactionKindLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TransactionKindLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TransactionKindLabel.Appearance.Options.UseFont = True
        Me.TransactionKindLabel.Appearance.Options.UseForeColor = True
        Me.TransactionKindLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TransactionKindLabel.Location = New System.Drawing.Point(8, 58)
        Me.TransactionKindLabel.Name = "TransactionKindLabel"
        Me.TransactionKindLabel.Size = New System.Drawing.Size(39, 23)
        Me.TransactionKindLabel.TabIndex = 594
        Me.TransactionKindLabel.Text = "Kind"
        '
        'TransactionReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(260, 438)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("acp.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "TransactionReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Transaction"
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.MerchantLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionKindLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchToButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchFromButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromNextDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FromPreviousDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToNextDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToPreviousDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToDateValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CopyDateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransactionKindLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TransactionKindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MerchantLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MerchantLabel As DevExpress.XtraEditors.LabelControl
End Class
