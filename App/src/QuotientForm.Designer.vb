<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuotientForm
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
        Me.DivisorCaption = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ResultCaption = New DevExpress.XtraEditors.LabelControl()
        Me.DividendCaption = New DevExpress.XtraEditors.LabelControl()
        Me.DividendEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TopSeparator = New DevExpress.XtraEditors.PanelControl()
        Me.MiddleSeparator = New DevExpress.XtraEditors.PanelControl()
        Me.BottomSeparator = New DevExpress.XtraEditors.PanelControl()
        Me.DivisorEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DividendDownButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.DivisorDownButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DivisorUpButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DividendEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DivisorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DivisorCaption
        '
        Me.DivisorCaption.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DivisorCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DivisorCaption.Location = New System.Drawing.Point(41, 97)
        Me.DivisorCaption.Name = "DivisorCaption"
        Me.DivisorCaption.Size = New System.Drawing.Size(167, 19)
        Me.DivisorCaption.TabIndex = 41
        Me.DivisorCaption.Text = "Cena (din) per 1 količina:"
        '
        'ApplyButton
        '
        Me.ApplyButton.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ApplyButton.Appearance.Options.UseFont = True
        Me.ApplyButton.Image = ImageResources.GetBitmap1143()
        Me.ApplyButton.Location = New System.Drawing.Point(247, 195)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(168, 55)
        Me.ApplyButton.TabIndex = 42
        Me.ApplyButton.Text = "U redu"
        '
        'ResultLabel
        '
        Me.ResultLabel.Appearance.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ResultLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ResultLabel.Location = New System.Drawing.Point(225, 145)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(10, 23)
        Me.ResultLabel.TabIndex = 43
        Me.ResultLabel.Text = "N/A"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SubtitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SubtitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SubtitleLabel.Location = New System.Drawing.Point(99, 12)
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.SubtitleLabel.Size = New System.Drawing.Size(39, 19)
        Me.SubtitleLabel.TabIndex = 44
        Me.SubtitleLabel.Text = "(din)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(38, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 19)
        Me.LabelControl2.TabIndex = 45
        Me.LabelControl2.Text = "Ulaz:"
        '
        'ResultCaption
        '
        Me.ResultCaption.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultCaption.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ResultCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ResultCaption.Location = New System.Drawing.Point(41, 145)
        Me.ResultCaption.Name = "ResultCaption"
        Me.ResultCaption.Size = New System.Drawing.Size(169, 19)
        Me.ResultCaption.TabIndex = 46
        Me.ResultCaption.Text = "Agio cena SKUburzu:"
        '
        'DividendCaption
        '
        Me.DividendCaption.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DividendCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DividendCaption.Location = New System.Drawing.Point(41, 50)
        Me.DividendCaption.Name = "DividendCaption"
        Me.DividendCaption.Size = New System.Drawing.Size(141, 19)
        Me.DividendCaption.TabIndex = 551
        Me.DividendCaption.Text = "Cena (SKUburz) :"
        '
        'DividendEdit
        '
        Me.DividendEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DividendEdit.Location = New System.Drawing.Point(225, 47)
        Me.DividendEdit.Name = "DividendEdit"
        Me.DividendEdit.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DividendEdit.Properties.Appearance.Options.UseFont = True
        Me.DividendEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DividendEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DividendEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DividendEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.DividendEdit.Properties.Mask.BeepOnError = True
        Me.DividendEdit.Properties.Mask.EditMask = "c"
        Me.DividendEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.DividendEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DividendEdit.Properties.ValidateOnEnterKey = True
        Me.DividendEdit.Size = New System.Drawing.Size(85, 30)
        Me.DividendEdit.TabIndex = 550
        '
        'TopSeparator
        '
        Me.TopSeparator.Appearance.BackColor = System.Drawing.Color.Black
        Me.TopSeparator.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.TopSeparator.Appearance.BorderColor = System.Drawing.Color.Black
        Me.TopSeparator.Appearance.Options.UseBackColor = True
        Me.TopSeparator.Appearance.Options.UseBorderColor = True
        Me.TopSeparator.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.TopSeparator.Location = New System.Drawing.Point(216, 84)
        Me.TopSeparator.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopSeparator.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopSeparator.Name = "TopSeparator"
        Me.TopSeparator.Size = New System.Drawing.Size(100, 2)
        Me.TopSeparator.TabIndex = 552
        '
        'MiddleSeparator
        '
        Me.MiddleSeparator.Appearance.BackColor = System.Drawing.Color.Black
        Me.MiddleSeparator.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.MiddleSeparator.Appearance.BorderColor = System.Drawing.Color.Black
        Me.MiddleSeparator.Appearance.Options.UseBackColor = True
        Me.MiddleSeparator.Appearance.Options.UseBorderColor = True
        Me.MiddleSeparator.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MiddleSeparator.Location = New System.Drawing.Point(216, 132)
        Me.MiddleSeparator.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.MiddleSeparator.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MiddleSeparator.Name = "MiddleSeparator"
        Me.MiddleSeparator.Size = New System.Drawing.Size(100, 2)
        Me.MiddleSeparator.TabIndex = 47
        '
        'BottomSeparator
        '
        Me.BottomSeparator.Appearance.BackColor = System.Drawing.Color.Black
        Me.BottomSeparator.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.BottomSeparator.Appearance.BorderColor = System.Drawing.Color.Black
        Me.BottomSeparator.Appearance.Options.UseBackColor = True
        Me.BottomSeparator.Appearance.Options.UseBorderColor = True
        Me.BottomSeparator.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.BottomSeparator.Location = New System.Drawing.Point(216, 137)
        Me.BottomSeparator.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BottomSeparator.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BottomSeparator.Name = "BottomSeparator"
        Me.BottomSeparator.Size = New System.Drawing.Size(100, 2)
        Me.BottomSeparator.TabIndex = 553
        '
        'DivisorEdit
        '
        Me.DivisorEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DivisorEdit.Location = New System.Drawing.Point(225, 94)
        Me.DivisorEdit.Name = "DivisorEdit"
        Me.DivisorEdit.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DivisorEdit.Properties.Appearance.Options.UseFont = True
        Me.DivisorEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DivisorEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DivisorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DivisorEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.DivisorEdit.Properties.Mask.BeepOnError = True
        Me.DivisorEdit.Properties.Mask.EditMask = "c"
        Me.DivisorEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.DivisorEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DivisorEdit.Properties.ValidateOnEnterKey = True
        Me.DivisorEdit.Size = New System.Drawing.Size(85, 30)
        Me.DivisorEdit.TabIndex = 549
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.Image = ImageResources.BitmapResource005()
        Me.CloseButton.Location = New System.Drawing.Point(41, 195)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(154, 55)
        Me.CloseButton.TabIndex = 554
        Me.CloseButton.Text = "Sačuvaj"
        '
        'DividendDownButton
        '
        Me.DividendDownButton.Appearance.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DividendDownButton.Appearance.Options.UseFont = True
        Me.DividendDownButton.Image = ImageResources.GetBitmap573()
        Me.DividendDownButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DividendDownButton.Location = New System.Drawing.Point(317, 45)
        Me.DividendDownButton.Name = "DividendDownButton"
        Me.DividendDownButton.Size = New System.Drawing.Size(46, 32)
        Me.DividendDownButton.TabIndex = 571
        Me.DividendDownButton.TabStop = False
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Image = ImageResources.GetBitmap623()
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(369, 45)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(46, 32)
        Me.SimpleButton5.TabIndex = 572
        Me.SimpleButton5.TabStop = False
        '
        'DivisorDownButton
        '
        Me.DivisorDownButton.Appearance.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DivisorDownButton.Appearance.Options.UseFont = True
        Me.DivisorDownButton.Image = ImageResources.GetBitmap573()
        Me.DivisorDownButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DivisorDownButton.Location = New System.Drawing.Point(317, 92)
        Me.DivisorDownButton.Name = "DivisorDownButton"
        Me.DivisorDownButton.Size = New System.Drawing.Size(46, 32)
        Me.DivisorDownButton.TabIndex = 573
        Me.DivisorDownButton.TabStop = False
        '
        'DivisorUpButton
        '
        Me.DivisorUpButton.Appearance.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DivisorUpButton.Appearance.Options.UseFont = True
        Me.DivisorUpButton.Image = ImageResources.GetBitmap623()
        Me.DivisorUpButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DivisorUpButton.Location = New System.Drawing.Point(369, 92)
        Me.DivisorUpButton.Name = "DivisorUpButton"
        Me.DivisorUpButton.Size = New System.Drawing.Size(46, 32)
        Me.DivisorUpButton.TabIndex = 574
        Me.DivisorUpButton.TabStop = False
        '
        'QuotientForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 256)
        Me.Controls.Add(Me.DivisorDownButton)
        Me.Controls.Add(Me.DivisorUpButton)
        Me.Controls.Add(Me.DividendDownButton)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.BottomSeparator)
        Me.Controls.Add(Me.MiddleSeparator)
        Me.Controls.Add(Me.TopSeparator)
        Me.Controls.Add(Me.DividendCaption)
        Me.Controls.Add(Me.ResultCaption)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.DivisorCaption)
        Me.Controls.Add(Me.DividendEdit)
        Me.Controls.Add(Me.DivisorEdit)
        Me.MaximizeBox = False
        Me.Name = "QuotientForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kalkulator cena i SKUburzova"
        CType(Me.DividendEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DivisorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DivisorCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DividendCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DividendEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopSeparator As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MiddleSeparator As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BottomSeparator As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DivisorEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DividendDownButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DivisorDownButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DivisorUpButton As DevExpress.XtraEditors.SimpleButton
End Class
