<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BulkCalculatorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkCalculatorForm))
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondaryCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OperationLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.SkipZeroCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PercentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PercentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SelectionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OperationGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OperationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.SecondaryCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperationLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkipZeroCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperationGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OperationGroup.SuspendLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.RunButton.Location = New System.Drawing.Point(389, 172)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(103, 31)
        Me.RunButton.TabIndex = 2
        Me.RunButton.Text = "Anulează"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.SecondaryCountEdit)
        Me.ProgressGroup.Controls.Add(Me.PrimaryCountEdit)
        Me.ProgressGroup.Controls.Add(Me.PrimaryCountLabel)
        Me.ProgressGroup.Controls.Add(Me.SecondaryCountLabel)
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(7, 218)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(485, 84)
        Me.ProgressGroup.TabIndex = 135
        Me.ProgressGroup.Text = "Stadiu Operaţie"
        '
        'SecondaryCountEdit
        '
        Me.SecondaryCountEdit.EditValue = "0"
        Me.SecondaryCountEdit.Location = New System.Drawing.Point(429, 26)
        Me.SecondaryCountEdit.Name = "SecondaryCountEdit"
        Me.SecondaryCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SecondaryCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SecondaryCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondaryCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondaryCountEdit.Properties.Mask.EditMask = "n0"
        Me.SecondaryCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SecondaryCountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondaryCountEdit.Properties.ReadOnly = True
        Me.SecondaryCountEdit.Properties.ValidateOnEnterKey = True
        Me.SecondaryCountEdit.Size = New System.Drawing.Size(51, 20)
        Me.SecondaryCountEdit.TabIndex = 511
        '
        'PrimaryCountEdit
        '
        Me.PrimaryCountEdit.EditValue = "0"
        Me.PrimaryCountEdit.Location = New System.Drawing.Point(131, 26)
        Me.PrimaryCountEdit.Name = "PrimaryCountEdit"
        Me.PrimaryCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PrimaryCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.PrimaryCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PrimaryCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PrimaryCountEdit.Properties.Mask.EditMask = "n0"
        Me.PrimaryCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PrimaryCountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PrimaryCountEdit.Properties.ReadOnly = True
        Me.PrimaryCountEdit.Properties.ValidateOnEnterKey = True
        Me.PrimaryCountEdit.Size = New System.Drawing.Size(51, 20)
        Me.PrimaryCountEdit.TabIndex = 509
        '
        'PrimaryCountLabel
        '
        Me.PrimaryCountLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PrimaryCountLabel.Appearance.Options.UseForeColor = True
        Me.PrimaryCountLabel.Location = New System.Drawing.Point(9, 29)
        Me.PrimaryCountLabel.Name = "PrimaryCountLabel"
        Me.PrimaryCountLabel.Size = New System.Drawing.Size(116, 13)
        Me.PrimaryCountLabel.TabIndex = 118
        Me.PrimaryCountLabel.Text = "Facturi procesate cu"
        '
        'SecondaryCountLabel
        '
        Me.SecondaryCountLabel.Location = New System.Drawing.Point(318, 29)
        Me.SecondaryCountLabel.Name = "SecondaryCountLabel"
        Me.SecondaryCountLabel.Size = New System.Drawing.Size(105, 13)
        Me.SecondaryCountLabel.TabIndex = 116
        Me.SecondaryCountLabel.Text = "Facturi deja avute"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(8, 52)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(472, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.HelpButton.Location = New System.Drawing.Point(7, 172)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(110, 31)
        Me.HelpButton.TabIndex = 136
        Me.HelpButton.Text = "Calculează"
        '
        'OperationLookUp
        '
        Me.OperationLookUp.Location = New System.Drawing.Point(25, 95)
        Me.OperationLookUp.Name = "OperationLookUp"
        Me.OperationLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OperationLookUp.Properties.DropDownRows = 12
        Me.OperationLookUp.Properties.NullText = ""
        Me.OperationLookUp.Size = New System.Drawing.Size(432, 20)
        Me.OperationLookUp.TabIndex = 293
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(22, 79)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(45, 13)
        Me.HintLabel.TabIndex = 294
        Me.HintLabel.Text = "Mod de "
        '
        'SkipZeroCheck
        '
        Me.SkipZeroCheck.EditValue = True
        Me.SkipZeroCheck.Location = New System.Drawing.Point(23, 120)
        Me.SkipZeroCheck.Name = "SkipZeroCheck"
        Me.SkipZeroCheck.Properties.Caption = "Creează Aviz de Expediţie"
        Me.SkipZeroCheck.Size = New System.Drawing.Size(224, 20)
        Me.SkipZeroCheck.TabIndex = 295
        '
        'PercentLabel
        '
        Me.PercentLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PercentLabel.Location = New System.Drawing.Point(330, 124)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(48, 13)
        Me.PercentLabel.TabIndex = 297
        Me.PercentLabel.Text = "Markup %"
        '
        'PercentEdit
        '
        Me.PercentEdit.Location = New System.Drawing.Point(401, 121)
        Me.PercentEdit.Name = "PercentEdit"
        Me.PercentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PercentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PercentEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.PercentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PercentEdit.Size = New System.Drawing.Size(56, 20)
        Me.PercentEdit.TabIndex = 296
        '
        'SelectionButton
        '
        Me.SelectionButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SelectionButton.Location = New System.Drawing.Point(25, 52)
        Me.SelectionButton.Name = "SelectionButton"
        Me.SelectionButton.Size = New System.Drawing.Size(432, 25)
        Me.SelectionButton.TabIndex = 301
        Me.SelectionButton.TabStop = False
        Me.SelectionButton.Text = "Verificare PowerBill pentru facturi generate din PowerBill PrintEngine"
        Me.SelectionButton.ToolTip = "Apasă pentru a desfăşura fereastra de verificare"
        '
        'OperationGroup
        '
        Me.OperationGroup.Controls.Add(Me.OperationLabel)
        Me.OperationGroup.Controls.Add(Me.CodeEdit)
        Me.OperationGroup.Controls.Add(Me.SelectionButton)
        Me.OperationGroup.Controls.Add(Me.PercentEdit)
        Me.OperationGroup.Controls.Add(Me.PercentLabel)
        Me.OperationGroup.Controls.Add(Me.SkipZeroCheck)
        Me.OperationGroup.Controls.Add(Me.HintLabel)
        Me.OperationGroup.Controls.Add(Me.OperationLookUp)
        Me.OperationGroup.Location = New System.Drawing.Point(7, 12)
        Me.OperationGroup.Name = "OperationGroup"
        Me.OperationGroup.Size = New System.Drawing.Size(485, 154)
        Me.OperationGroup.TabIndex = 0
        Me.OperationGroup.Text = "Date intrare"
        '
        'OperationLabel
        '
        Me.OperationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OperationLabel.Location = New System.Drawing.Point(25, 29)
        Me.OperationLabel.Name = "OperationLabel"
        Me.OperationLabel.Size = New System.Drawing.Size(43, 13)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OperationLabel.SuperTip = SuperToolTip1
        Me.OperationLabel.TabIndex = 302
        Me.OperationLabel.Text = "Lot Nr. :"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(87, 26)
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeEdit.Properties.MaxLength = 12
        Me.CodeEdit.Properties.NullText = ""
        Me.CodeEdit.Size = New System.Drawing.Size(160, 20)
        Me.CodeEdit.TabIndex = 303
        '
        'BulkCalculatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 310)
        Me.Controls.Add(Me.HelpButton)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.OperationGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("wd.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BulkCalculatorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generare Facturi"
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        Me.ProgressGroup.PerformLayout()
        CType(Me.SecondaryCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperationLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkipZeroCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperationGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OperationGroup.ResumeLayout(False)
        Me.OperationGroup.PerformLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondaryCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrimaryCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrimaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend Shadows WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OperationLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents SkipZeroCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PercentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OperationGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OperationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.LookUpEdit
End Class
