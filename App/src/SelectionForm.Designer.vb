<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionForm))
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CancelSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AcceptSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviousEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PageGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PageFlow = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviousEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.CancelSimpleButton)
        Me.ButtonPanel.Controls.Add(Me.AcceptSimpleButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 540)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(820, 75)
        Me.ButtonPanel.TabIndex = 6
        '
        'CancelSimpleButton
        '
        Me.CancelSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelSimpleButton.Appearance.Options.UseFont = True
        Me.CancelSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelSimpleButton.Image = ImageResources.BitmapResource005()
        Me.CancelSimpleButton.Location = New System.Drawing.Point(158, 7)
        Me.CancelSimpleButton.Name = "CancelSimpleButton"
        Me.CancelSimpleButton.Size = New System.Drawing.Size(141, 63)
        Me.CancelSimpleButton.TabIndex = 1
        Me.CancelSimpleButton.Text = "Kapat(ESC)"
        '
        'AcceptSimpleButton
        '
        Me.AcceptSimpleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AcceptSimpleButton.Appearance.Options.UseFont = True
        Me.AcceptSimpleButton.Image = ImageResources.GetBitmap1143()
        Me.AcceptSimpleButton.Location = New System.Drawing.Point(5, 7)
        Me.AcceptSimpleButton.Name = "AcceptSimpleButton"
        Me.AcceptSimpleButton.Size = New System.Drawing.Size(140, 63)
        Me.AcceptSimpleButton.TabIndex = 0
        Me.AcceptSimpleButton.Text = "Detaya Dön"
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.LoadBitmap023()
        Me.LogoPicture.Location = New System.Drawing.Point(11, 9)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LogoPicture.Size = New System.Drawing.Size(30, 27)
        Me.LogoPicture.TabIndex = 545
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.HeaderLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderLabel.Location = New System.Drawing.Point(586, 12)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(90, 23)
        Me.HeaderLabel.TabIndex = 109
        Me.HeaderLabel.Text = "Ödeme Kalan"
        '
        'TotalEdit
        '
        Me.TotalEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalEdit.EditValue = "0"
        Me.TotalEdit.Location = New System.Drawing.Point(696, 4)
        Me.TotalEdit.Name = "TotalEdit"
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = "n2"
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(125, 36)
        Me.TotalEdit.TabIndex = 108
        Me.TotalEdit.TabStop = False
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TitleLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TitleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(289, 9)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(120, 23)
        Me.TitleLabel.TabIndex = 107
        Me.TitleLabel.Text = "Ödenen Toplam"
        '
        'CurrentEdit
        '
        Me.CurrentEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrentEdit.EditValue = "0"
        Me.CurrentEdit.Location = New System.Drawing.Point(424, 4)
        Me.CurrentEdit.Name = "CurrentEdit"
        Me.CurrentEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CurrentEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CurrentEdit.Properties.Appearance.Options.UseFont = True
        Me.CurrentEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CurrentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CurrentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CurrentEdit.Properties.Mask.EditMask = "n2"
        Me.CurrentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CurrentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CurrentEdit.Properties.ReadOnly = True
        Me.CurrentEdit.Size = New System.Drawing.Size(125, 36)
        Me.CurrentEdit.TabIndex = 106
        Me.CurrentEdit.TabStop = False
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WarningLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WarningLabel.Location = New System.Drawing.Point(58, 9)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(66, 23)
        Me.WarningLabel.TabIndex = 105
        Me.WarningLabel.Text = "Toplam"
        '
        'PreviousEdit
        '
        Me.PreviousEdit.EditValue = "0"
        Me.PreviousEdit.Location = New System.Drawing.Point(143, 4)
        Me.PreviousEdit.Name = "PreviousEdit"
        Me.PreviousEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PreviousEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PreviousEdit.Properties.Appearance.Options.UseFont = True
        Me.PreviousEdit.Properties.Appearance.Options.UseForeColor = True
        Me.PreviousEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PreviousEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PreviousEdit.Properties.Mask.EditMask = "n2"
        Me.PreviousEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PreviousEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PreviousEdit.Properties.ReadOnly = True
        Me.PreviousEdit.Size = New System.Drawing.Size(125, 36)
        Me.PreviousEdit.TabIndex = 104
        Me.PreviousEdit.TabStop = False
        '
        'PageGroup
        '
        Me.PageGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PageGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageGroup.AppearanceCaption.Options.UseFont = True
        Me.PageGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.PageGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.PageGroup.Controls.Add(Me.PageFlow)
        Me.PageGroup.Location = New System.Drawing.Point(3, 43)
        Me.PageGroup.Name = "PageGroup"
        Me.PageGroup.Size = New System.Drawing.Size(820, 491)
        Me.PageGroup.TabIndex = 7
        Me.PageGroup.Text = "Verilen Ürün Promocode Listesi"
        '
        'PageFlow
        '
        Me.PageFlow.AutoScroll = True
        Me.PageFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageFlow.Location = New System.Drawing.Point(2, 26)
        Me.PageFlow.Name = "PageFlow"
        Me.PageFlow.Size = New System.Drawing.Size(816, 463)
        Me.PageFlow.TabIndex = 2
        '
        'SelectionForm
        '
        Me.AcceptButton = Me.AcceptSimpleButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelSimpleButton
        Me.ClientSize = New System.Drawing.Size(824, 616)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.PageGroup)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.CurrentEdit)
        Me.Controls.Add(Me.PreviousEdit)
        Me.Controls.Add(Me.WarningLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormPromoCodeLOV"
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviousEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageGroup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CancelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AcceptSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PageFlow As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PreviousEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
End Class
