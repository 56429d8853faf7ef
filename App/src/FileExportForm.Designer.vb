<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileExportForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileExportForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.InputEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InputLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConvertButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OutputLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OutputEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrecisionSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.PrecisionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FormatButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PlainButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.InputEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrecisionSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InputEdit
        '
        Me.InputEdit.EditValue = "0"
        Me.InputEdit.Location = New System.Drawing.Point(103, 52)
        Me.InputEdit.Name = "InputEdit"
        Me.InputEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.InputEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.InputEdit.Properties.Mask.EditMask = "D"
        Me.InputEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.InputEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.InputEdit.Size = New System.Drawing.Size(93, 20)
        Me.InputEdit.TabIndex = 38
        '
        'InputLabel
        '
        Me.InputLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.InputLabel.Location = New System.Drawing.Point(60, 55)
        Me.InputLabel.Name = "InputLabel"
        Me.InputLabel.Size = New System.Drawing.Size(20, 13)
        Me.InputLabel.TabIndex = 37
        Me.InputLabel.Text = "Byte"
        '
        'ConvertButton
        '
        Me.ConvertButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ConvertButton.Appearance.Options.UseForeColor = True
        Me.ConvertButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ConvertButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ConvertButton.Location = New System.Drawing.Point(103, 78)
        Me.ConvertButton.Name = "ConvertButton"
        Me.ConvertButton.Size = New System.Drawing.Size(93, 25)
        ToolTipTitleItem1.Text = "Chuyển giá trị sang hệ BIN từ hệ DEC"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "DEC => BIN"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ConvertButton.SuperTip = SuperToolTip1
        Me.ConvertButton.TabIndex = 568
        Me.ConvertButton.TabStop = False
        Me.ConvertButton.Text = "BIN"
        '
        'OutputLabel
        '
        Me.OutputLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OutputLabel.Location = New System.Drawing.Point(28, 112)
        Me.OutputLabel.Name = "OutputLabel"
        Me.OutputLabel.Size = New System.Drawing.Size(58, 13)
        Me.OutputLabel.TabIndex = 569
        Me.OutputLabel.Text = "Giá trị bit"
        '
        'OutputEdit
        '
        Me.OutputEdit.Location = New System.Drawing.Point(103, 109)
        Me.OutputEdit.Name = "OutputEdit"
        Me.OutputEdit.Properties.Mask.BeepOnError = True
        Me.OutputEdit.Properties.MaxLength = 20
        Me.OutputEdit.Size = New System.Drawing.Size(180, 20)
        Me.OutputEdit.TabIndex = 570
        '
        'PrecisionSpin
        '
        Me.PrecisionSpin.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.PrecisionSpin.Location = New System.Drawing.Point(138, 26)
        Me.PrecisionSpin.Name = "PrecisionSpin"
        Me.PrecisionSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PrecisionSpin.Properties.Mask.EditMask = "D2"
        Me.PrecisionSpin.Size = New System.Drawing.Size(58, 20)
        ToolTipTitleItem2.Text = "Chuyển giá trị sang hệ BIN từ hệ DEC"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "2, 8, 10, 16"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = resources.GetString("ToolTipTitleItem4.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.PrecisionSpin.SuperTip = SuperToolTip2
        Me.PrecisionSpin.TabIndex = 571
        '
        'PrecisionLabel
        '
        Me.PrecisionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PrecisionLabel.Location = New System.Drawing.Point(60, 29)
        Me.PrecisionLabel.Name = "PrecisionLabel"
        Me.PrecisionLabel.Size = New System.Drawing.Size(44, 13)
        Me.PrecisionLabel.TabIndex = 572
        Me.PrecisionLabel.Text = "Hệ đếm:"
        '
        'FormatButton
        '
        Me.FormatButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.FormatButton.Appearance.Options.UseForeColor = True
        Me.FormatButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.FormatButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.FormatButton.Location = New System.Drawing.Point(202, 78)
        Me.FormatButton.Name = "FormatButton"
        Me.FormatButton.Size = New System.Drawing.Size(93, 25)
        ToolTipTitleItem5.Text = "Chuyển giá trị sang hệ BIN từ hệ DEC"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "DEC => BIN"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.FormatButton.SuperTip = SuperToolTip3
        Me.FormatButton.TabIndex = 573
        Me.FormatButton.TabStop = False
        Me.FormatButton.Text = "OCT"
        '
        'PadButton
        '
        Me.PadButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PadButton.Appearance.Options.UseForeColor = True
        Me.PadButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PadButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PadButton.Location = New System.Drawing.Point(301, 78)
        Me.PadButton.Name = "PadButton"
        Me.PadButton.Size = New System.Drawing.Size(93, 25)
        ToolTipTitleItem6.Text = "Chuyển giá trị sang hệ BIN từ hệ DEC"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "DEC => BIN"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.PadButton.SuperTip = SuperToolTip4
        Me.PadButton.TabIndex = 574
        Me.PadButton.TabStop = False
        Me.PadButton.Text = "ASCII"
        '
        'PlainButton
        '
        Me.PlainButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PlainButton.Appearance.Options.UseForeColor = True
        Me.PlainButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PlainButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PlainButton.Location = New System.Drawing.Point(400, 78)
        Me.PlainButton.Name = "PlainButton"
        Me.PlainButton.Size = New System.Drawing.Size(93, 25)
        ToolTipTitleItem7.Text = "Chuyển giá trị sang hệ BIN từ hệ DEC"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "DEC => BIN"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.PlainButton.SuperTip = SuperToolTip5
        Me.PlainButton.TabIndex = 575
        Me.PlainButton.TabStop = False
        Me.PlainButton.Text = "ASCII"
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ExportButton.Appearance.Options.UseForeColor = True
        Me.ExportButton.ImageOptions.Image = CType(resources.GetObject("btow.ImageOptions.Image"), System.Drawing.Image)
        Me.ExportButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ExportButton.Location = New System.Drawing.Point(103, 145)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(242, 25)
        Me.ExportButton.TabIndex = 576
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = "Phóng đại ký tự Control/Printable"
        '
        'FileExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 382)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PlainButton)
        Me.Controls.Add(Me.PadButton)
        Me.Controls.Add(Me.FormatButton)
        Me.Controls.Add(Me.PrecisionLabel)
        Me.Controls.Add(Me.PrecisionSpin)
        Me.Controls.Add(Me.OutputLabel)
        Me.Controls.Add(Me.OutputEdit)
        Me.Controls.Add(Me.ConvertButton)
        Me.Controls.Add(Me.InputEdit)
        Me.Controls.Add(Me.InputLabel)
        Me.Name = "FileExportForm"
        Me.Text = "FileExportForm"
        CType(Me.InputEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrecisionSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InputEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConvertButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutputLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutputEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrecisionSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PrecisionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormatButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PlainButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
End Class
