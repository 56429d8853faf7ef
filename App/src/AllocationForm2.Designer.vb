<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AllocationForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllocationForm2))
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PagesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonFlow = New System.Windows.Forms.FlowLayoutPanel()
        Me.ModeSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.PercentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PagesGroup.SuspendLayout()
        CType(Me.ModeSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.CloseButton)
        Me.ButtonPanel.Controls.Add(Me.BtnCancel)
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 429)
        Me.ButtonPanel.Name = "PanelControl1"
        Me.ButtonPanel.Size = New System.Drawing.Size(778, 75)
        Me.ButtonPanel.TabIndex = 6
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.ImageOptions.Image = CType(ImageResources.BitmapResource005, System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(158, 7)
        Me.CloseButton.Name = "BtnOk"
        Me.CloseButton.Size = New System.Drawing.Size(141, 63)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Aceptar"
        '
        'BtnCancel
        '
        Me.BtnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BtnCancel.Appearance.Options.UseFont = True
        Me.BtnCancel.ImageOptions.Image = CType(ImageResources.GetBitmap1143, System.Drawing.Image)
        Me.BtnCancel.Location = New System.Drawing.Point(5, 7)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(140, 63)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "Volver"
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = "$ 0"
        Me.AmountEdit.Location = New System.Drawing.Point(247, 1)
        Me.AmountEdit.Name = "TEtotal"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = "c2"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Size = New System.Drawing.Size(164, 36)
        Me.AmountEdit.TabIndex = 104
        Me.AmountEdit.TabStop = False
        '
        'PagesGroup
        '
        Me.PagesGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PagesGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PagesGroup.AppearanceCaption.Options.UseFont = True
        Me.PagesGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.PagesGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.PagesGroup.Controls.Add(Me.ButtonFlow)
        Me.PagesGroup.Location = New System.Drawing.Point(3, 43)
        Me.PagesGroup.Name = "GroupControl1"
        Me.PagesGroup.Size = New System.Drawing.Size(778, 380)
        Me.PagesGroup.TabIndex = 7
        Me.PagesGroup.Text = "Conceptos"
        '
        'ButtonFlow
        '
        Me.ButtonFlow.AutoScroll = True
        Me.ButtonFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonFlow.Location = New System.Drawing.Point(2, 23)
        Me.ButtonFlow.Name = "FlowLayoutPanel1"
        Me.ButtonFlow.Size = New System.Drawing.Size(774, 355)
        Me.ButtonFlow.TabIndex = 2
        '
        'ModeSwitch
        '
        Me.ModeSwitch.Location = New System.Drawing.Point(12, 10)
        Me.ModeSwitch.Name = "tglporcentajesDinero"
        Me.ModeSwitch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ModeSwitch.Properties.Appearance.Options.UseFont = True
        Me.ModeSwitch.Properties.OffText = "Calcular por %"
        Me.ModeSwitch.Properties.OnText = "Calcular por $"
        Me.ModeSwitch.Size = New System.Drawing.Size(229, 20)
        Me.ModeSwitch.TabIndex = 563
        '
        'PercentEdit
        '
        Me.PercentEdit.EditValue = "$ 0"
        Me.PercentEdit.Location = New System.Drawing.Point(542, 1)
        Me.PercentEdit.Name = "TEporc"
        Me.PercentEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PercentEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PercentEdit.Properties.Appearance.Options.UseFont = True
        Me.PercentEdit.Properties.Appearance.Options.UseForeColor = True
        Me.PercentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PercentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PercentEdit.Properties.Mask.EditMask = "c2"
        Me.PercentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PercentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PercentEdit.Properties.ReadOnly = True
        Me.PercentEdit.Size = New System.Drawing.Size(120, 36)
        Me.PercentEdit.TabIndex = 564
        Me.PercentEdit.TabStop = False
        '
        'ValueLabel
        '
        Me.ValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ValueLabel.Appearance.Options.UseForeColor = True
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ValueLabel.Location = New System.Drawing.Point(451, 14)
        Me.ValueLabel.Name = "LabelControl1"
        Me.ValueLabel.Size = New System.Drawing.Size(85, 13)
        Me.ValueLabel.TabIndex = 565
        Me.ValueLabel.Text = "Suma Conceptos"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(678, 14)
        Me.WarningLabel.Name = "LabelControl8"
        Me.WarningLabel.Size = New System.Drawing.Size(74, 13)
        Me.WarningLabel.TabIndex = 566
        Me.WarningLabel.Text = "Suma Comisión"
        Me.WarningLabel.Visible = False
        '
        'AllocationForm2
        '
        Me.AcceptButton = Me.BtnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(782, 505)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.ValueLabel)
        Me.Controls.Add(Me.PercentEdit)
        Me.Controls.Add(Me.ModeSwitch)
        Me.Controls.Add(Me.PagesGroup)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.AmountEdit)
        Me.IconOptions.Icon = CType(resources.GetObject("bu.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "AllocationForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conceptos"
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PagesGroup.ResumeLayout(False)
        CType(Me.ModeSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PagesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonFlow As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ModeSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents PercentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
End Class
