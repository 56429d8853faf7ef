<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockAdjustmentForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockAdjustmentForm))
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CurrentValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BaseAmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BaseAmountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PercentEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MiddleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DirectionToggle = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ResultEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ToggleCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BottomGroup = New DevExpress.XtraEditors.GroupControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BaseAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.MiddleGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MiddleGroup.SuspendLayout()
        CType(Me.DirectionToggle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.BitmapResource089()
        Me.ApplyButton.Location = New System.Drawing.Point(215, 67)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(120, 35)
        ToolTipTitleItem11.Text = "Salvatl"
        ToolTipItem11.Text = resources.GetString("ToolTipItem11.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem11)
        SuperToolTip5.Items.Add(ToolTipItem11)
        Me.ApplyButton.SuperTip = SuperToolTip5
        Me.ApplyButton.TabIndex = 42
        Me.ApplyButton.Text = "Applica"
        '
        'CurrentValueLabel
        '
        Me.CurrentValueLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CurrentValueLabel.Appearance.Options.UseForeColor = True
        Me.CurrentValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CurrentValueLabel.Location = New System.Drawing.Point(5, 26)
        Me.CurrentValueLabel.Name = "CurrentValueLabel"
        Me.CurrentValueLabel.Size = New System.Drawing.Size(25, 13)
        Me.CurrentValueLabel.TabIndex = 44
        Me.CurrentValueLabel.Text = "[NUM]"
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = ImageResources.BitmapResource009()
        Me.CloseButton.Location = New System.Drawing.Point(6, 67)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(103, 35)
        Me.CloseButton.TabIndex = 554
        Me.CloseButton.Text = "Chiudi"
        '
        'BaseAmountLabel
        '
        Me.BaseAmountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BaseAmountLabel.Location = New System.Drawing.Point(48, 51)
        Me.BaseAmountLabel.Name = "BaseAmountLabel"
        Me.BaseAmountLabel.Size = New System.Drawing.Size(56, 13)
        Me.BaseAmountLabel.TabIndex = 556
        Me.BaseAmountLabel.Text = "% Unità (1)"
        '
        'BaseAmountEdit
        '
        Me.BaseAmountEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BaseAmountEdit.Location = New System.Drawing.Point(113, 48)
        Me.BaseAmountEdit.Name = "BaseAmountEdit"
        Me.BaseAmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BaseAmountEdit.Properties.Appearance.Options.UseFont = True
        Me.BaseAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BaseAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BaseAmountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BaseAmountEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.BaseAmountEdit.Properties.Mask.BeepOnError = True
        Me.BaseAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BaseAmountEdit.Properties.MaskSettings.Set("MaskManagerType", "DevExpress.XtraEditors.Mask.MaskManager")
        Me.BaseAmountEdit.Properties.ValidateOnEnterKey = True
        Me.BaseAmountEdit.Size = New System.Drawing.Size(92, 22)
        Me.BaseAmountEdit.TabIndex = 555
        '
        'PercentEdit
        '
        Me.PercentEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PercentEdit.Location = New System.Drawing.Point(113, 56)
        Me.PercentEdit.Name = "PercentEdit"
        Me.PercentEdit.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PercentEdit.Properties.Appearance.Options.UseFont = True
        Me.PercentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PercentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PercentEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PercentEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.PercentEdit.Properties.Mask.BeepOnError = True
        Me.PercentEdit.Properties.Mask.EditMask = "n2"
        Me.PercentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PercentEdit.Properties.ValidateOnEnterKey = True
        Me.PercentEdit.Size = New System.Drawing.Size(92, 22)
        Me.PercentEdit.TabIndex = 557
        '
        'TopGroup
        '
        Me.TopGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopGroup.Controls.Add(Me.BaseAmountEdit)
        Me.TopGroup.Controls.Add(Me.CurrentValueLabel)
        Me.TopGroup.Controls.Add(Me.BaseAmountLabel)
        Me.TopGroup.Location = New System.Drawing.Point(6, 0)
        Me.TopGroup.Name = "TopGroup"
        Me.TopGroup.Size = New System.Drawing.Size(342, 76)
        Me.TopGroup.TabIndex = 559
        Me.TopGroup.Text = "Singolo"
        '
        'MiddleGroup
        '
        Me.MiddleGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MiddleGroup.Controls.Add(Me.DirectionToggle)
        Me.MiddleGroup.Controls.Add(Me.PercentEdit)
        Me.MiddleGroup.Location = New System.Drawing.Point(6, 87)
        Me.MiddleGroup.Name = "MiddleGroup"
        Me.MiddleGroup.Size = New System.Drawing.Size(342, 87)
        Me.MiddleGroup.TabIndex = 560
        Me.MiddleGroup.Text = "Totale"
        '
        'DirectionToggle
        '
        Me.DirectionToggle.Location = New System.Drawing.Point(13, 30)
        Me.DirectionToggle.Name = "DirectionToggle"
        Me.DirectionToggle.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DirectionToggle.Properties.Appearance.Options.UseFont = True
        Me.DirectionToggle.Properties.OffText = "Singolo"
        Me.DirectionToggle.Properties.OnText = "Totale"
        Me.DirectionToggle.Size = New System.Drawing.Size(229, 20)
        Me.DirectionToggle.TabIndex = 562
        '
        'ResultEdit
        '
        Me.ResultEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ResultEdit.Location = New System.Drawing.Point(113, 26)
        Me.ResultEdit.Name = "ResultEdit"
        Me.ResultEdit.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultEdit.Properties.Appearance.Options.UseFont = True
        Me.ResultEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ResultEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ResultEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ResultEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.ResultEdit.Properties.Mask.BeepOnError = True
        Me.ResultEdit.Properties.Mask.EditMask = "n2"
        Me.ResultEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ResultEdit.Properties.ValidateOnEnterKey = True
        Me.ResultEdit.Size = New System.Drawing.Size(92, 22)
        Me.ResultEdit.TabIndex = 561
        '
        'ToggleCaptionLabel
        '
        Me.ToggleCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ToggleCaptionLabel.Appearance.Options.UseForeColor = True
        Me.ToggleCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ToggleCaptionLabel.Location = New System.Drawing.Point(13, 31)
        Me.ToggleCaptionLabel.Name = "ToggleCaptionLabel"
        Me.ToggleCaptionLabel.Size = New System.Drawing.Size(85, 13)
        Me.ToggleCaptionLabel.TabIndex = 562
        Me.ToggleCaptionLabel.Text = "In Prenotazione"
        '
        'BottomGroup
        '
        Me.BottomGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BottomGroup.Controls.Add(Me.WarningLabel)
        Me.BottomGroup.Controls.Add(Me.ResultEdit)
        Me.BottomGroup.Controls.Add(Me.ToggleCaptionLabel)
        Me.BottomGroup.Controls.Add(Me.CloseButton)
        Me.BottomGroup.Controls.Add(Me.ApplyButton)
        Me.BottomGroup.Location = New System.Drawing.Point(6, 178)
        Me.BottomGroup.Name = "BottomGroup"
        Me.BottomGroup.Size = New System.Drawing.Size(342, 107)
        Me.BottomGroup.TabIndex = 563
        Me.BottomGroup.Text = "Note"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.WarningLabel.Location = New System.Drawing.Point(215, 31)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(74, 13)
        Me.WarningLabel.TabIndex = 563
        Me.WarningLabel.Text = "Attenzione:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prenotazioni ricorrenti"
        Me.WarningLabel.Visible = False
        '
        'StockAdjustmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 290)
        Me.Controls.Add(Me.BottomGroup)
        Me.Controls.Add(Me.MiddleGroup)
        Me.Controls.Add(Me.TopGroup)
        Me.MaximizeBox = False
        Me.Name = "StockAdjustmentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta Unità"
        CType(Me.BaseAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        Me.TopGroup.PerformLayout()
        CType(Me.MiddleGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MiddleGroup.ResumeLayout(False)
        CType(Me.DirectionToggle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomGroup.ResumeLayout(False)
        Me.BottomGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CurrentValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BaseAmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BaseAmountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PercentEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MiddleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DirectionToggle As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ToggleCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BottomGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
End Class
