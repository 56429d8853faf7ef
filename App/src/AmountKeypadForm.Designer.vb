<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AmountKeypadForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AmountKeypadForm))
        Me.DisplayGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BackspaceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeypadEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemainderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeypadGroup = New DevExpress.XtraEditors.GroupControl()
        Me.KeyBottomRightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyBottomMiddleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyBottomLeftButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyMiddleRightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyMiddleMiddleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyMiddleLeftButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyUpperRightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyUpperMiddleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyUpperLeftButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyTopRightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyTopMiddleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EnterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyTopLeftButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ExtraButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DisplayGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayGroup.SuspendLayout()
        CType(Me.KeypadEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemainderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeypadGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeypadGroup.SuspendLayout()
        CType(Me.ActionPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisplayGroup
        '
        Me.DisplayGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisplayGroup.Controls.Add(Me.BackspaceButton)
        Me.DisplayGroup.Controls.Add(Me.KeypadEdit)
        Me.DisplayGroup.Controls.Add(Me.UnitLabel)
        Me.DisplayGroup.Controls.Add(Me.CaptionLabel)
        Me.DisplayGroup.Controls.Add(Me.NoteLabel)
        Me.DisplayGroup.Controls.Add(Me.RemainderEdit)
        Me.DisplayGroup.Controls.Add(Me.AmountEdit)
        Me.DisplayGroup.Location = New System.Drawing.Point(4, 3)
        Me.DisplayGroup.Name = "DisplayGroup"
        Me.DisplayGroup.Size = New System.Drawing.Size(488, 123)
        Me.DisplayGroup.TabIndex = 0
        '
        'BackspaceButton
        '
        Me.BackspaceButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BackspaceButton.Appearance.Options.UseFont = True
        Me.BackspaceButton.ImageOptions.Image = ImageResources.GetBitmap603()
        Me.BackspaceButton.Location = New System.Drawing.Point(277, 75)
        Me.BackspaceButton.Name = "BackspaceButton"
        Me.BackspaceButton.Size = New System.Drawing.Size(141, 43)
        Me.BackspaceButton.TabIndex = 103
        Me.BackspaceButton.Text = "Tenda"
        '
        'KeypadEdit
        '
        Me.KeypadEdit.Location = New System.Drawing.Point(101, 75)
        Me.KeypadEdit.Name = "KeypadEdit"
        Me.KeypadEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeypadEdit.Properties.Appearance.Options.UseFont = True
        Me.KeypadEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.KeypadEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KeypadEdit.Properties.BeepOnError = True
        Me.KeypadEdit.Properties.Mask.BeepOnError = True
        Me.KeypadEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.KeypadEdit.Size = New System.Drawing.Size(132, 36)
        Me.KeypadEdit.TabIndex = 0
        '
        'UnitLabel
        '
        Me.UnitLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UnitLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.UnitLabel.Appearance.Options.UseFont = True
        Me.UnitLabel.Appearance.Options.UseForeColor = True
        Me.UnitLabel.Appearance.Options.UseTextOptions = True
        Me.UnitLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.UnitLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.UnitLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UnitLabel.Location = New System.Drawing.Point(239, 36)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(63, 23)
        Me.UnitLabel.TabIndex = 102
        Me.UnitLabel.Text = "SCONTO"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CaptionLabel.Location = New System.Drawing.Point(50, 78)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(43, 19)
        Me.CaptionLabel.TabIndex = 93
        Me.CaptionLabel.Text = "Incasso"
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoteLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NoteLabel.Appearance.Options.UseFont = True
        Me.NoteLabel.Appearance.Options.UseForeColor = True
        Me.NoteLabel.Appearance.Options.UseTextOptions = True
        Me.NoteLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NoteLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NoteLabel.Location = New System.Drawing.Point(5, 36)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(88, 23)
        Me.NoteLabel.TabIndex = 98
        Me.NoteLabel.Text = "ORDINATO"
        '
        'RemainderEdit
        '
        Me.RemainderEdit.Location = New System.Drawing.Point(308, 33)
        Me.RemainderEdit.Name = "RemainderEdit"
        Me.RemainderEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RemainderEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RemainderEdit.Properties.Appearance.Options.UseFont = True
        Me.RemainderEdit.Properties.Appearance.Options.UseForeColor = True
        Me.RemainderEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RemainderEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RemainderEdit.Properties.Mask.BeepOnError = True
        Me.RemainderEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.RemainderEdit.Properties.MaskSettings.Set("Mask", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RemainderEdit.Properties.MaskSettings.Set("MaskCulture", "None")
        Me.RemainderEdit.Properties.ReadOnly = True
        Me.RemainderEdit.Size = New System.Drawing.Size(110, 36)
        Me.RemainderEdit.TabIndex = 96
        Me.RemainderEdit.TabStop = False
        '
        'AmountEdit
        '
        Me.AmountEdit.Location = New System.Drawing.Point(101, 33)
        Me.AmountEdit.Name = "AmountEdit"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.BeepOnError = True
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Properties.MaskSettings.Set("Mask", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.AmountEdit.Properties.MaskSettings.Set("MaskCulture", "None")
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Size = New System.Drawing.Size(132, 36)
        Me.AmountEdit.TabIndex = 92
        Me.AmountEdit.TabStop = False
        '
        'KeypadGroup
        '
        Me.KeypadGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KeypadGroup.Controls.Add(Me.KeyBottomRightButton)
        Me.KeypadGroup.Controls.Add(Me.KeyBottomMiddleButton)
        Me.KeypadGroup.Controls.Add(Me.KeyBottomLeftButton)
        Me.KeypadGroup.Controls.Add(Me.KeyMiddleRightButton)
        Me.KeypadGroup.Controls.Add(Me.KeyMiddleMiddleButton)
        Me.KeypadGroup.Controls.Add(Me.KeyMiddleLeftButton)
        Me.KeypadGroup.Controls.Add(Me.KeyUpperRightButton)
        Me.KeypadGroup.Controls.Add(Me.KeyUpperMiddleButton)
        Me.KeypadGroup.Controls.Add(Me.KeyUpperLeftButton)
        Me.KeypadGroup.Controls.Add(Me.KeyTopRightButton)
        Me.KeypadGroup.Controls.Add(Me.KeyTopMiddleButton)
        Me.KeypadGroup.Controls.Add(Me.EnterButton)
        Me.KeypadGroup.Controls.Add(Me.KeyTopLeftButton)
        Me.KeypadGroup.Location = New System.Drawing.Point(4, 132)
        Me.KeypadGroup.Name = "KeypadGroup"
        Me.KeypadGroup.Size = New System.Drawing.Size(488, 251)
        Me.KeypadGroup.TabIndex = 2
        '
        'KeyBottomRightButton
        '
        Me.KeyBottomRightButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyBottomRightButton.Appearance.Options.UseFont = True
        Me.KeyBottomRightButton.Location = New System.Drawing.Point(215, 192)
        Me.KeyBottomRightButton.Name = "KeyBottomRightButton"
        Me.KeyBottomRightButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyBottomRightButton.TabIndex = 14
        Me.KeyBottomRightButton.Text = "Bank"
        '
        'KeyBottomMiddleButton
        '
        Me.KeyBottomMiddleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyBottomMiddleButton.Appearance.Options.UseFont = True
        Me.KeyBottomMiddleButton.Location = New System.Drawing.Point(158, 192)
        Me.KeyBottomMiddleButton.Name = "KeyBottomMiddleButton"
        Me.KeyBottomMiddleButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyBottomMiddleButton.TabIndex = 13
        Me.KeyBottomMiddleButton.Text = "Carta"
        '
        'KeyBottomLeftButton
        '
        Me.KeyBottomLeftButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyBottomLeftButton.Appearance.Options.UseFont = True
        Me.KeyBottomLeftButton.Location = New System.Drawing.Point(101, 192)
        Me.KeyBottomLeftButton.Name = "KeyBottomLeftButton"
        Me.KeyBottomLeftButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyBottomLeftButton.TabIndex = 12
        Me.KeyBottomLeftButton.Text = "Cash"
        '
        'KeyMiddleRightButton
        '
        Me.KeyMiddleRightButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyMiddleRightButton.Appearance.Options.UseFont = True
        Me.KeyMiddleRightButton.Location = New System.Drawing.Point(215, 136)
        Me.KeyMiddleRightButton.Name = "KeyMiddleRightButton"
        Me.KeyMiddleRightButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyMiddleRightButton.TabIndex = 11
        Me.KeyMiddleRightButton.Text = "Sconto"
        '
        'KeyMiddleMiddleButton
        '
        Me.KeyMiddleMiddleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyMiddleMiddleButton.Appearance.Options.UseFont = True
        Me.KeyMiddleMiddleButton.Location = New System.Drawing.Point(158, 136)
        Me.KeyMiddleMiddleButton.Name = "KeyMiddleMiddleButton"
        Me.KeyMiddleMiddleButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyMiddleMiddleButton.TabIndex = 10
        Me.KeyMiddleMiddleButton.Text = "Buoni"
        '
        'KeyMiddleLeftButton
        '
        Me.KeyMiddleLeftButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyMiddleLeftButton.Appearance.Options.UseFont = True
        Me.KeyMiddleLeftButton.Location = New System.Drawing.Point(101, 136)
        Me.KeyMiddleLeftButton.Name = "KeyMiddleLeftButton"
        Me.KeyMiddleLeftButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyMiddleLeftButton.TabIndex = 9
        Me.KeyMiddleLeftButton.Text = "Conto3"
        '
        'KeyUpperRightButton
        '
        Me.KeyUpperRightButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyUpperRightButton.Appearance.Options.UseFont = True
        Me.KeyUpperRightButton.Location = New System.Drawing.Point(215, 80)
        Me.KeyUpperRightButton.Name = "KeyUpperRightButton"
        Me.KeyUpperRightButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyUpperRightButton.TabIndex = 8
        Me.KeyUpperRightButton.Text = "Conto2"
        '
        'KeyUpperMiddleButton
        '
        Me.KeyUpperMiddleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyUpperMiddleButton.Appearance.Options.UseFont = True
        Me.KeyUpperMiddleButton.Location = New System.Drawing.Point(158, 80)
        Me.KeyUpperMiddleButton.Name = "KeyUpperMiddleButton"
        Me.KeyUpperMiddleButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyUpperMiddleButton.TabIndex = 7
        Me.KeyUpperMiddleButton.Text = "Conto2"
        '
        'KeyUpperLeftButton
        '
        Me.KeyUpperLeftButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyUpperLeftButton.Appearance.Options.UseFont = True
        Me.KeyUpperLeftButton.Location = New System.Drawing.Point(101, 80)
        Me.KeyUpperLeftButton.Name = "KeyUpperLeftButton"
        Me.KeyUpperLeftButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyUpperLeftButton.TabIndex = 6
        Me.KeyUpperLeftButton.Text = "Conto1"
        '
        'KeyTopRightButton
        '
        Me.KeyTopRightButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyTopRightButton.Appearance.Options.UseFont = True
        Me.KeyTopRightButton.Location = New System.Drawing.Point(215, 24)
        Me.KeyTopRightButton.Name = "KeyTopRightButton"
        Me.KeyTopRightButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyTopRightButton.TabIndex = 5
        Me.KeyTopRightButton.Text = "ZZZ"
        '
        'KeyTopMiddleButton
        '
        Me.KeyTopMiddleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyTopMiddleButton.Appearance.Options.UseFont = True
        Me.KeyTopMiddleButton.Location = New System.Drawing.Point(158, 24)
        Me.KeyTopMiddleButton.Name = "KeyTopMiddleButton"
        Me.KeyTopMiddleButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyTopMiddleButton.TabIndex = 4
        Me.KeyTopMiddleButton.Text = "Out"
        '
        'EnterButton
        '
        Me.EnterButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EnterButton.Appearance.Options.UseFont = True
        Me.EnterButton.ImageOptions.Image = ImageResources.GetBitmap1144()
        Me.EnterButton.Location = New System.Drawing.Point(277, 24)
        Me.EnterButton.Name = "EnterButton"
        Me.EnterButton.Size = New System.Drawing.Size(141, 50)
        Me.EnterButton.TabIndex = 3
        Me.EnterButton.Text = "Altro"
        '
        'KeyTopLeftButton
        '
        Me.KeyTopLeftButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyTopLeftButton.Appearance.Options.UseFont = True
        Me.KeyTopLeftButton.Location = New System.Drawing.Point(101, 24)
        Me.KeyTopLeftButton.Name = "KeyTopLeftButton"
        Me.KeyTopLeftButton.Size = New System.Drawing.Size(51, 50)
        Me.KeyTopLeftButton.TabIndex = 2
        Me.KeyTopLeftButton.Text = "Euro"
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.ImageOptions.Image = ImageResources.BitmapResource005()
        Me.CancelButton.Location = New System.Drawing.Point(166, 7)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(152, 57)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Dx"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConfirmButton.Appearance.Options.UseFont = True
        Me.ConfirmButton.Appearance.Options.UseTextOptions = True
        Me.ConfirmButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ConfirmButton.ImageOptions.Image = ImageResources.GetBitmap1143()
        Me.ConfirmButton.Location = New System.Drawing.Point(8, 7)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(152, 57)
        Me.ConfirmButton.TabIndex = 0
        Me.ConfirmButton.Text = "Keypad"
        '
        'ActionPanel
        '
        Me.ActionPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionPanel.Controls.Add(Me.ExtraButton)
        Me.ActionPanel.Controls.Add(Me.CancelButton)
        Me.ActionPanel.Controls.Add(Me.ConfirmButton)
        Me.ActionPanel.Location = New System.Drawing.Point(4, 389)
        Me.ActionPanel.Name = "ActionPanel"
        Me.ActionPanel.Size = New System.Drawing.Size(488, 69)
        Me.ActionPanel.TabIndex = 5
        '
        'ExtraButton
        '
        Me.ExtraButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExtraButton.Appearance.Options.UseFont = True
        Me.ExtraButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExtraButton.ImageOptions.Image = ImageResources.BitmapResource085()
        Me.ExtraButton.Location = New System.Drawing.Point(324, 7)
        Me.ExtraButton.Name = "ExtraButton"
        Me.ExtraButton.Size = New System.Drawing.Size(159, 57)
        Me.ExtraButton.TabIndex = 15
        Me.ExtraButton.Text = "Paga"
        '
        'AmountKeypadForm
        '
        Me.AcceptButton = Me.ConfirmButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(494, 462)
        Me.Controls.Add(Me.ActionPanel)
        Me.Controls.Add(Me.KeypadGroup)
        Me.Controls.Add(Me.DisplayGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("AmountKeypadForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AmountKeypadForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamento"
        CType(Me.DisplayGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayGroup.ResumeLayout(False)
        Me.DisplayGroup.PerformLayout()
        CType(Me.KeypadEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemainderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeypadGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeypadGroup.ResumeLayout(False)
        CType(Me.ActionPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DisplayGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RemainderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeypadEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeypadGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyBottomRightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyBottomMiddleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyBottomLeftButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyMiddleRightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyMiddleMiddleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyMiddleLeftButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyUpperRightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyUpperMiddleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyUpperLeftButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyTopRightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyTopMiddleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EnterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyTopLeftButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BackspaceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButton As DevExpress.XtraEditors.SimpleButton
End Class
