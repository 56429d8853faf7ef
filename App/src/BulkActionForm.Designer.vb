<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BulkActionForm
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkActionForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.DetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LeftActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RightActionGroup = New DevExpress.XtraEditors.GroupControl()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftActionGroup.SuspendLayout()
        CType(Me.RightActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightActionGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.CountSpin)
        Me.OptionsGroup.Controls.Add(Me.CountLabel)
        Me.OptionsGroup.Controls.Add(Me.DetailsButton)
        Me.OptionsGroup.Controls.Add(Me.SourceLookUp)
        Me.OptionsGroup.Controls.Add(Me.ValueLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(182, 12)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(271, 177)
        Me.OptionsGroup.TabIndex = 293
        Me.OptionsGroup.Text = "Grup"
        '
        'CountSpin
        '
        Me.CountSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CountSpin.Location = New System.Drawing.Point(195, 70)
        Me.CountSpin.Name = "CountSpin"
        Me.CountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CountSpin.Properties.Mask.EditMask = "f0"
        Me.CountSpin.Size = New System.Drawing.Size(59, 20)
        Me.CountSpin.TabIndex = 556
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(55, 73)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(88, 13)
        Me.CountLabel.TabIndex = 555
        Me.CountLabel.Text = "HakediĹž miktarÄ±"
        '
        'DetailsButton
        '
        Me.DetailsButton.ImageOptions.Image = ImageResources.GetBitmap73()
        Me.DetailsButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DetailsButton.Location = New System.Drawing.Point(16, 102)
        Me.DetailsButton.Name = "DetailsButton"
        Me.DetailsButton.Size = New System.Drawing.Size(238, 33)
        ToolTipTitleItem1.Text = "Bilgi"
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.DetailsButton.SuperTip = SuperToolTip2
        Me.DetailsButton.TabIndex = 555
        Me.DetailsButton.TabStop = False
        Me.DetailsButton.Text = "  Ä°ĹźleÄźi GĂ¶revlendir"
        '
        'SourceLookUp
        '
        Me.SourceLookUp.Location = New System.Drawing.Point(58, 33)
        Me.SourceLookUp.Name = "SourceLookUp"
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.DropDownRows = 10
        Me.SourceLookUp.Properties.NullText = ""
        Me.SourceLookUp.Size = New System.Drawing.Size(196, 20)
        Me.SourceLookUp.TabIndex = 554
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ValueLabel.Location = New System.Drawing.Point(16, 36)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(20, 13)
        Me.ValueLabel.TabIndex = 553
        Me.ValueLabel.Text = "Grup"
        '
        'OpenDialogButton
        '
        Me.OpenDialogButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.OpenDialogButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenDialogButton.Location = New System.Drawing.Point(5, 26)
        Me.OpenDialogButton.Name = "OpenDialogButton"
        Me.OpenDialogButton.Size = New System.Drawing.Size(151, 33)
        Me.OpenDialogButton.TabIndex = 556
        Me.OpenDialogButton.TabStop = False
        Me.OpenDialogButton.Text = "  Ä°ĹźleÄźi GĂ¶revlendir"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.ApplyButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(7, 102)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(185, 33)
        ToolTipTitleItem2.Text = "Bilgi"
        ToolTipItem2.Text = "Ä°Ĺź emirleri ekleyebilmeniz iĂ§in Ă¶nce ilgili ĂĽretim emrini Ăśretim Takip ekranÄ± ĂĽ" & _
    "zerinden seĂ§melisiniz."
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.ApplyButton.SuperTip = SuperToolTip3
        Me.ApplyButton.TabIndex = 557
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.Text = "KiĹźiye GĂ¶rev Ver"
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.HelpButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.HelpButton.Location = New System.Drawing.Point(5, 64)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(151, 33)
        Me.HelpButton.TabIndex = 558
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = "Saat  Hareketleri"
        Me.HelpButton.ToolTip = "Ä°Ĺź emri tarafĂ ndan yapÄ ÄźÄ± tĂĽm iĹź hareketlerinin saat bazÄ ndaki detayÄ "
        '
        'EditButton
        '
        Me.EditButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.EditButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.EditButton.Location = New System.Drawing.Point(7, 140)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(185, 33)
        ToolTipTitleItem3.Text = "Bilgi"
        ToolTipItem3.Text = "Ä°Ĺź emrinin detay bilgileri ve iĹź emri hareketlerini iĂ§erir"
        SuperToolTip4.Items.Add(ToolTipTitleItem3)
        SuperToolTip4.Items.Add(ToolTipItem3)
        Me.EditButton.SuperTip = SuperToolTip4
        Me.EditButton.TabIndex = 559
        Me.EditButton.TabStop = False
        Me.EditButton.Text = "Hareketleri SĂĽzerek Detay Raporu"
        '
        'LinkButton
        '
        Me.LinkButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.LinkButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LinkButton.Location = New System.Drawing.Point(7, 64)
        Me.LinkButton.Name = "LinkButton"
        Me.LinkButton.Size = New System.Drawing.Size(185, 33)
        Me.LinkButton.TabIndex = 560
        Me.LinkButton.TabStop = False
        Me.LinkButton.Text = "Genel Kronolojik Saat ÇalÄ±ĹźmasÄ±"
        Me.LinkButton.ToolTip = "Ä°Ĺź emrleri hakkÄ±nda yapÄ lan tĂĽm iĹź ve duruĹź hareketlerini kontrol etmenizi saÄ" & _
    "lar"
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ExportButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(7, 26)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(185, 33)
        Me.ExportButton.TabIndex = 561
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = "  Ä°ĹźleÄźi GĂ¶revlendir"
        '
        'LeftActionGroup
        '
        Me.LeftActionGroup.Controls.Add(Me.AddButton)
        Me.LeftActionGroup.Controls.Add(Me.OpenDialogButton)
        Me.LeftActionGroup.Controls.Add(Me.HelpButton)
        Me.LeftActionGroup.Location = New System.Drawing.Point(12, 12)
        Me.LeftActionGroup.Name = "LeftActionGroup"
        Me.LeftActionGroup.Size = New System.Drawing.Size(164, 177)
        Me.LeftActionGroup.TabIndex = 562
        Me.LeftActionGroup.Text = "GĂ¶revlendir"
        '
        'AddButton
        '
        Me.AddButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.AddButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.AddButton.Location = New System.Drawing.Point(5, 102)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(151, 33)
        ToolTipTitleItem4.Text = "Bilgi"
        ToolTipItem4.Text = "Ä°Ĺźleri birlikte gĂ¶revlendirir"
        SuperToolTip5.Items.Add(ToolTipTitleItem4)
        SuperToolTip5.Items.Add(ToolTipItem4)
        Me.AddButton.SuperTip = SuperToolTip5
        Me.AddButton.TabIndex = 560
        Me.AddButton.TabStop = False
        Me.AddButton.Text = "Hareketleri SĂĽzerek Detay Raporu"
        '
        'RightActionGroup
        '
        Me.RightActionGroup.Controls.Add(Me.ExportButton)
        Me.RightActionGroup.Controls.Add(Me.ApplyButton)
        Me.RightActionGroup.Controls.Add(Me.EditButton)
        Me.RightActionGroup.Controls.Add(Me.LinkButton)
        Me.RightActionGroup.Location = New System.Drawing.Point(459, 12)
        Me.RightActionGroup.Name = "RightActionGroup"
        Me.RightActionGroup.Size = New System.Drawing.Size(200, 177)
        Me.RightActionGroup.TabIndex = 563
        Me.RightActionGroup.Text = "Bilgi"
        '
        'BulkActionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 193)
        Me.Controls.Add(Me.RightActionGroup)
        Me.Controls.Add(Me.LeftActionGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.IconOptions.Image = ImageResources.GetBitmap73()
        Me.MaximizeBox = False
        Me.Name = "BulkActionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nesne Aktarma Formu"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftActionGroup.ResumeLayout(False)
        CType(Me.RightActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightActionGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CountLabel As Label
    Friend WithEvents OpenDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RightActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
End Class
