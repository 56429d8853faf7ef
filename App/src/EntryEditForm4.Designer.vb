<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryEditForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm4))
        Me.HeaderPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ItemsPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.OptionsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrefixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DifferenceEdit = New DevExpress.XtraEditors.TextEdit()
        CType(Me.HeaderPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderPanel.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsPanel.SuspendLayout()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemsGroup.SuspendLayout()
        CType(Me.OptionsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel.SuspendLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DifferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderPanel.Controls.Add(Me.CopyButton)
        Me.HeaderPanel.Controls.Add(Me.BrowseButton)
        Me.HeaderPanel.Controls.Add(Me.TitleEdit)
        Me.HeaderPanel.Controls.Add(Me.CaptionLabel)
        Me.HeaderPanel.Location = New System.Drawing.Point(3, 51)
        Me.HeaderPanel.Name = "PanelControl1"
        Me.HeaderPanel.Size = New System.Drawing.Size(649, 71)
        Me.HeaderPanel.TabIndex = 5
        '
        'CopyButton
        '
        Me.CopyButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CopyButton.Appearance.Options.UseFont = True
        Me.CopyButton.Image = CType(ImageResources.GetBitmap603(), System.Drawing.Image)
        Me.CopyButton.Location = New System.Drawing.Point(532, 22)
        Me.CopyButton.Name = "btn_product_add_barcode"
        Me.CopyButton.Size = New System.Drawing.Size(109, 44)
        Me.CopyButton.TabIndex = 104
        Me.CopyButton.Text = "الكمية بعد"
        '
        'BrowseButton
        '
        Me.BrowseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BrowseButton.Appearance.Options.UseFont = True
        Me.BrowseButton.Image = CType(ImageResources.GetBitmap0032(), System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(217, 22)
        Me.BrowseButton.Name = "SimpleButton8"
        Me.BrowseButton.Size = New System.Drawing.Size(121, 44)
        Me.BrowseButton.TabIndex = 94
        Me.BrowseButton.Text = "&عرض الباركود"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(5, 34)
        Me.TitleEdit.Name = "txt_Quantity"
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TitleEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TitleEdit.Properties.Mask.BeepOnError = True
        Me.TitleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TitleEdit.Size = New System.Drawing.Size(202, 32)
        Me.TitleEdit.TabIndex = 0
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel.Location = New System.Drawing.Point(9, 5)
        Me.CaptionLabel.Name = "lbl_Qty"
        Me.CaptionLabel.Size = New System.Drawing.Size(44, 23)
        Me.CaptionLabel.TabIndex = 93
        Me.CaptionLabel.Text = "الكمية"
        '
        'ButtonsPanel
        '
        Me.ButtonsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsPanel.Controls.Add(Me.CloseButton)
        Me.ButtonsPanel.Controls.Add(Me.SaveButton)
        Me.ButtonsPanel.Location = New System.Drawing.Point(3, 446)
        Me.ButtonsPanel.Name = "PanelControl6"
        Me.ButtonsPanel.Size = New System.Drawing.Size(649, 69)
        Me.ButtonsPanel.TabIndex = 6
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(ImageResources.BitmapResource005(), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(195, 7)
        Me.CloseButton.Name = "btn_ok"
        Me.CloseButton.Size = New System.Drawing.Size(184, 57)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "&تأكيد"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = CType(ImageResources.GetBitmap1143(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(5, 7)
        Me.SaveButton.Name = "btn_Cancel"
        Me.SaveButton.Size = New System.Drawing.Size(184, 57)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "&إلغاء الأمر"
        '
        'ItemsGroup
        '
        Me.ItemsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsGroup.CaptionImage = CType(ImageResources.GetBitmap292(), System.Drawing.Image)
        Me.ItemsGroup.Controls.Add(Me.ItemsPanel)
        Me.ItemsGroup.Location = New System.Drawing.Point(3, 128)
        Me.ItemsGroup.Name = "GroupControl1"
        Me.ItemsGroup.Size = New System.Drawing.Size(649, 312)
        Me.ItemsGroup.TabIndex = 7
        Me.ItemsGroup.Text = "تحديد المجموعة"
        '
        'ItemsPanel
        '
        Me.ItemsPanel.AutoScroll = True
        Me.ItemsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsPanel.Location = New System.Drawing.Point(2, 24)
        Me.ItemsPanel.Name = "FlowLayoutPanel1"
        Me.ItemsPanel.Size = New System.Drawing.Size(645, 286)
        Me.ItemsPanel.TabIndex = 2
        '
        'OptionsPanel
        '
        Me.OptionsPanel.Controls.Add(Me.AmountEdit)
        Me.OptionsPanel.Controls.Add(Me.PrefixLabel)
        Me.OptionsPanel.Controls.Add(Me.WarningLabel)
        Me.OptionsPanel.Controls.Add(Me.CurrentEdit)
        Me.OptionsPanel.Controls.Add(Me.PriceLabel)
        Me.OptionsPanel.Controls.Add(Me.DifferenceEdit)
        Me.OptionsPanel.Location = New System.Drawing.Point(3, 1)
        Me.OptionsPanel.Name = "PanelControl4"
        Me.OptionsPanel.Size = New System.Drawing.Size(649, 44)
        Me.OptionsPanel.TabIndex = 8
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = "0"
        Me.AmountEdit.Location = New System.Drawing.Point(98, 8)
        Me.AmountEdit.Name = "txt_before_qty"
        Me.AmountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.BeepOnError = True
        Me.AmountEdit.Properties.Mask.EditMask = "n2"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Properties.NullText = "0"
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Properties.ValidateOnEnterKey = True
        Me.AmountEdit.Size = New System.Drawing.Size(109, 30)
        Me.AmountEdit.TabIndex = 107
        Me.AmountEdit.TabStop = False
        '
        'PrefixLabel
        '
        Me.PrefixLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrefixLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PrefixLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PrefixLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PrefixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PrefixLabel.Location = New System.Drawing.Point(5, 12)
        Me.PrefixLabel.Name = "Label7"
        Me.PrefixLabel.Size = New System.Drawing.Size(87, 23)
        Me.PrefixLabel.TabIndex = 108
        Me.PrefixLabel.Text = "الكمية قبل"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WarningLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WarningLabel.Location = New System.Drawing.Point(217, 11)
        Me.WarningLabel.Name = "LabelControl1"
        Me.WarningLabel.Size = New System.Drawing.Size(99, 23)
        Me.WarningLabel.TabIndex = 106
        Me.WarningLabel.Text = "الكمية مضافه"
        '
        'CurrentEdit
        '
        Me.CurrentEdit.EditValue = "0"
        Me.CurrentEdit.Location = New System.Drawing.Point(322, 8)
        Me.CurrentEdit.Name = "txt_after_qty"
        Me.CurrentEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CurrentEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CurrentEdit.Properties.Appearance.Options.UseFont = True
        Me.CurrentEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CurrentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CurrentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CurrentEdit.Properties.Mask.EditMask = "n2"
        Me.CurrentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CurrentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CurrentEdit.Properties.ReadOnly = True
        Me.CurrentEdit.Size = New System.Drawing.Size(109, 30)
        Me.CurrentEdit.TabIndex = 105
        Me.CurrentEdit.TabStop = False
        '
        'PriceLabel
        '
        Me.PriceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PriceLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PriceLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PriceLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PriceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PriceLabel.Location = New System.Drawing.Point(449, 12)
        Me.PriceLabel.Name = "LabelControl2"
        Me.PriceLabel.Size = New System.Drawing.Size(77, 23)
        Me.PriceLabel.TabIndex = 104
        Me.PriceLabel.Text = "الكمية بعد"
        '
        'DifferenceEdit
        '
        Me.DifferenceEdit.EditValue = "0"
        Me.DifferenceEdit.Location = New System.Drawing.Point(532, 8)
        Me.DifferenceEdit.Name = "txt_difference"
        Me.DifferenceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DifferenceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DifferenceEdit.Properties.Appearance.Options.UseFont = True
        Me.DifferenceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.DifferenceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DifferenceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DifferenceEdit.Properties.Mask.EditMask = "n2"
        Me.DifferenceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DifferenceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DifferenceEdit.Properties.ReadOnly = True
        Me.DifferenceEdit.Size = New System.Drawing.Size(109, 30)
        Me.DifferenceEdit.TabIndex = 103
        Me.DifferenceEdit.TabStop = False
        '
        'EntryEditForm4
        '
        Me.AcceptButton = Me.SaveButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(653, 517)
        Me.Controls.Add(Me.OptionsPanel)
        Me.Controls.Add(Me.ItemsGroup)
        Me.Controls.Add(Me.ButtonsPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBkIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "اضافه رصيد"
        CType(Me.HeaderPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsPanel.ResumeLayout(False)
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemsGroup.ResumeLayout(False)
        CType(Me.OptionsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel.ResumeLayout(False)
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DifferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HeaderPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonsPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ItemsPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DifferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrefixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
End Class
