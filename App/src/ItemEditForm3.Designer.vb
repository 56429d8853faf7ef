<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ItemEditForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemEditForm3))
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LookupAmountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupNameButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PickButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.Controls.Add(Me.LookupAmountButton)
        Me.MainPanel.Controls.Add(Me.LookupNameButton)
        Me.MainPanel.Controls.Add(Me.FieldLabel)
        Me.MainPanel.Controls.Add(Me.DetailsButton)
        Me.MainPanel.Controls.Add(Me.AmountEdit)
        Me.MainPanel.Controls.Add(Me.PickButton)
        Me.MainPanel.Controls.Add(Me.TitleEdit)
        Me.MainPanel.Controls.Add(Me.HeaderLabel)
        Me.MainPanel.Location = New System.Drawing.Point(3, 12)
        Me.MainPanel.Name = "PanelControl1"
        Me.MainPanel.Size = New System.Drawing.Size(390, 169)
        Me.MainPanel.TabIndex = 5
        '
        'LookupAmountButton
        '
        Me.LookupAmountButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LookupAmountButton.Appearance.Options.UseFont = True
        Me.LookupAmountButton.Image = ImageResources.GetBitmap0802()
        Me.LookupAmountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.LookupAmountButton.Location = New System.Drawing.Point(266, 103)
        Me.LookupAmountButton.Name = "SimpleButton6"
        Me.LookupAmountButton.Size = New System.Drawing.Size(53, 44)
        Me.LookupAmountButton.TabIndex = 109
        Me.LookupAmountButton.TabStop = False
        '
        'LookupNameButton
        '
        Me.LookupNameButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LookupNameButton.Appearance.Options.UseFont = True
        Me.LookupNameButton.Image = ImageResources.GetBitmap0802()
        Me.LookupNameButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.LookupNameButton.Location = New System.Drawing.Point(266, 26)
        Me.LookupNameButton.Name = "SimpleButton3"
        Me.LookupNameButton.Size = New System.Drawing.Size(53, 44)
        Me.LookupNameButton.TabIndex = 108
        Me.LookupNameButton.TabStop = False
        '
        'FieldLabel
        '
        Me.FieldLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FieldLabel.Location = New System.Drawing.Point(9, 82)
        Me.FieldLabel.Name = "LabelControl2"
        Me.FieldLabel.Size = New System.Drawing.Size(58, 19)
        Me.FieldLabel.TabIndex = 107
        Me.FieldLabel.Text = "Aantal"
        '
        'DetailsButton
        '
        Me.DetailsButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsButton.Appearance.Options.UseFont = True
        Me.DetailsButton.Image = ImageResources.GetBitmap0032()
        Me.DetailsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DetailsButton.Location = New System.Drawing.Point(195, 103)
        Me.DetailsButton.Name = "SimpleButton2"
        Me.DetailsButton.Size = New System.Drawing.Size(52, 44)
        Me.DetailsButton.TabIndex = 106
        '
        'AmountEdit
        '
        Me.AmountEdit.Location = New System.Drawing.Point(9, 107)
        Me.AmountEdit.Name = "TextEdit2"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.BeepOnError = True
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Size = New System.Drawing.Size(180, 40)
        Me.AmountEdit.TabIndex = 105
        '
        'PickButton
        '
        Me.PickButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PickButton.Appearance.Options.UseFont = True
        Me.PickButton.Image = ImageResources.GetBitmap0472()
        Me.PickButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PickButton.Location = New System.Drawing.Point(195, 26)
        Me.PickButton.Name = "SimpleButton1"
        Me.PickButton.Size = New System.Drawing.Size(52, 44)
        Me.PickButton.TabIndex = 94
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(9, 30)
        Me.TitleEdit.Name = "TextEdit1"
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TitleEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TitleEdit.Properties.Mask.BeepOnError = True
        Me.TitleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TitleEdit.Size = New System.Drawing.Size(180, 40)
        Me.TitleEdit.TabIndex = 0
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderLabel.Location = New System.Drawing.Point(9, 5)
        Me.HeaderLabel.Name = "LabelControl1"
        Me.HeaderLabel.Size = New System.Drawing.Size(38, 19)
        Me.HeaderLabel.TabIndex = 93
        Me.HeaderLabel.Text = "Prijs"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Controls.Add(Me.OkButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 190)
        Me.ButtonPanel.Name = "PanelControl2"
        Me.ButtonPanel.Size = New System.Drawing.Size(390, 69)
        Me.ButtonPanel.TabIndex = 6
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.BitmapResource005()
        Me.CancelButton.Location = New System.Drawing.Point(195, 7)
        Me.CancelButton.Name = "SimpleButton5"
        Me.CancelButton.Size = New System.Drawing.Size(184, 57)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Sluiten"
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.GetBitmap1143()
        Me.OkButton.Location = New System.Drawing.Point(5, 7)
        Me.OkButton.Name = "SimpleButton4"
        Me.OkButton.Size = New System.Drawing.Size(184, 57)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Bewaren"
        '
        'ItemEditForm3
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(394, 261)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "auy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Variëren"
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PickButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupAmountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupNameButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
End Class
