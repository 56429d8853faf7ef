<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportParametersForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm4))
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReportTypeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDate = New DevExpress.XtraEditors.TextEdit()
        Me.ToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToDate = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstComboLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondComboLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportPath = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.ReportLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportTypeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateGroup.SuspendLayout()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGroup.SuspendLayout()
        CType(Me.ExportPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.HeaderLabel)
        Me.ParametersGroup.Controls.Add(Me.ReportLookUp)
        Me.ParametersGroup.Controls.Add(Me.ReportTypeCheck)
        Me.ParametersGroup.Controls.Add(Me.FilterButton)
        Me.ParametersGroup.Controls.Add(Me.CancelButton)
        Me.ParametersGroup.Controls.Add(Me.DateGroup)
        Me.ParametersGroup.Controls.Add(Me.SummaryCheck)
        Me.ParametersGroup.Controls.Add(Me.TitleLabel)
        Me.ParametersGroup.Location = New System.Drawing.Point(4, 12)
        Me.ParametersGroup.Name = "GroupControl1"
        Me.ParametersGroup.Size = New System.Drawing.Size(458, 248)
        Me.ParametersGroup.TabIndex = 0
        Me.ParametersGroup.Text = "Tahsilat Makbuzu Fişi"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HeaderLabel.Location = New System.Drawing.Point(97, 30)
        Me.HeaderLabel.Name = "LabelControl11"
        Me.HeaderLabel.Size = New System.Drawing.Size(108, 13)
        Me.HeaderLabel.TabIndex = 592
        Me.HeaderLabel.Text = "Bağlı Olduğu Firma:"
        '
        'ReportLookUp
        '
        Me.ReportLookUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportLookUp.Location = New System.Drawing.Point(97, 48)
        Me.ReportLookUp.Name = "CompoIDLookUp"
        Me.ReportLookUp.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ReportLookUp.Properties.Appearance.Options.UseBackColor = True
        Me.ReportLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ReportLookUp.Properties.NullText = ""
        Me.ReportLookUp.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem1.Text = "Dikkat!"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ReportLookUp.SuperTip = SuperToolTip1
        Me.ReportLookUp.TabIndex = 591
        '
        'ReportTypeCheck
        '
        Me.ReportTypeCheck.Location = New System.Drawing.Point(95, 129)
        Me.ReportTypeCheck.Name = "EkTurCheck"
        Me.ReportTypeCheck.Properties.Caption = "Fişi Kullan"
        Me.ReportTypeCheck.Size = New System.Drawing.Size(142, 20)
        Me.ReportTypeCheck.TabIndex = 108
        '
        'FilterButton
        '
        Me.FilterButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.FilterButton.Location = New System.Drawing.Point(97, 74)
        Me.FilterButton.Name = "ResetParamButton"
        Me.FilterButton.Size = New System.Drawing.Size(302, 24)
        Me.FilterButton.TabIndex = 107
        Me.FilterButton.TabStop = False
        Me.FilterButton.Text = "EvcID"
        Me.FilterButton.ToolTip = "Parametreyi aktif hale getirmek için tıklayın."
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(288, 154)
        Me.CancelButton.Name = "EvcIDButton"
        Me.CancelButton.Size = New System.Drawing.Size(84, 22)
        Me.CancelButton.TabIndex = 106
        Me.CancelButton.Text = "EvcID"
        '
        'DateGroup
        '
        Me.DateGroup.Controls.Add(Me.FromLabel)
        Me.DateGroup.Controls.Add(Me.FromDate)
        Me.DateGroup.Controls.Add(Me.ToLabel)
        Me.DateGroup.Controls.Add(Me.ToDate)
        Me.DateGroup.Location = New System.Drawing.Point(97, 154)
        Me.DateGroup.Name = "GroupControl5"
        Me.DateGroup.Size = New System.Drawing.Size(156, 84)
        Me.DateGroup.TabIndex = 105
        Me.DateGroup.Text = "Numara Başlat"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FromLabel.Location = New System.Drawing.Point(13, 37)
        Me.FromLabel.Name = "LabelControl12"
        Me.FromLabel.Size = New System.Drawing.Size(19, 13)
        Me.FromLabel.TabIndex = 101
        Me.FromLabel.Text = "Sto:"
        '
        'FromDate
        '
        Me.FromDate.Location = New System.Drawing.Point(49, 59)
        Me.FromDate.Name = "StoBaslaText"
        Me.FromDate.Properties.Appearance.Options.UseTextOptions = True
        Me.FromDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FromDate.Properties.Mask.EditMask = "N0"
        Me.FromDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FromDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Size = New System.Drawing.Size(86, 20)
        Me.FromDate.TabIndex = 104
        '
        'ToLabel
        '
        Me.ToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ToLabel.Location = New System.Drawing.Point(13, 62)
        Me.ToLabel.Name = "LabelControl13"
        Me.ToLabel.Size = New System.Drawing.Size(21, 13)
        Me.ToLabel.TabIndex = 102
        Me.ToLabel.Text = "Tar:"
        '
        'ToDate
        '
        Me.ToDate.Location = New System.Drawing.Point(49, 34)
        Me.ToDate.Name = "SepBaslaText"
        Me.ToDate.Properties.Appearance.Options.UseTextOptions = True
        Me.ToDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToDate.Properties.Mask.EditMask = "N0"
        Me.ToDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ToDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDate.Size = New System.Drawing.Size(86, 20)
        Me.ToDate.TabIndex = 103
        '
        'SummaryCheck
        '
        Me.SummaryCheck.Location = New System.Drawing.Point(95, 104)
        Me.SummaryCheck.Name = "WEBPrintCheck"
        Me.SummaryCheck.Properties.Caption = "Web tarafında yazdırılsın"
        Me.SummaryCheck.Size = New System.Drawing.Size(211, 20)
        Me.SummaryCheck.TabIndex = 100
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(16, 81)
        Me.TitleLabel.Name = "LabelControl2"
        Me.TitleLabel.Size = New System.Drawing.Size(39, 13)
        Me.TitleLabel.TabIndex = 79
        Me.TitleLabel.Text = "Seçenek"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.RefreshButton.Location = New System.Drawing.Point(4, 365)
        Me.RefreshButton.Name = "PrintButton"
        Me.RefreshButton.Size = New System.Drawing.Size(109, 31)
        Me.RefreshButton.TabIndex = 1
        Me.RefreshButton.Text = "Önizleme"
        '
        'ViewerButton
        '
        Me.ViewerButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.ViewerButton.Location = New System.Drawing.Point(4, 404)
        Me.ViewerButton.Name = "ExportButton"
        Me.ViewerButton.Size = New System.Drawing.Size(109, 31)
        Me.ViewerButton.TabIndex = 2
        Me.ViewerButton.Text = "Dışa Aktar"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SecondCheck)
        Me.OptionsGroup.Controls.Add(Me.FirstCheck)
        Me.OptionsGroup.Controls.Add(Me.FirstCombo)
        Me.OptionsGroup.Controls.Add(Me.FirstComboLabel)
        Me.OptionsGroup.Controls.Add(Me.SecondCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondComboLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(4, 266)
        Me.OptionsGroup.Name = "GroupControl4"
        Me.OptionsGroup.Size = New System.Drawing.Size(458, 93)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Kağıt Seçenekleri"
        '
        'SecondCheck
        '
        Me.SecondCheck.Location = New System.Drawing.Point(340, 34)
        Me.SecondCheck.Name = "toCheck"
        Me.SecondCheck.Properties.Caption = "Kısmen Ödendi"
        Me.SecondCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondCheck.TabIndex = 99
        '
        'FirstCheck
        '
        Me.FirstCheck.Location = New System.Drawing.Point(339, 61)
        Me.FirstCheck.Name = "fromCheck"
        Me.FirstCheck.Properties.Caption = "Kısmen Ödendi"
        Me.FirstCheck.Size = New System.Drawing.Size(77, 20)
        Me.FirstCheck.TabIndex = 104
        '
        'FirstCombo
        '
        Me.FirstCombo.Location = New System.Drawing.Point(97, 59)
        Me.FirstCombo.Name = "fromPop"
        Me.FirstCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.FirstCombo.Properties.Items.AddRange(New Object() {"A3", "A4", "Letter", "Legal", "Executive", "Folio", "Envelope"})
        Me.FirstCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstCombo.TabIndex = 100
        '
        'FirstComboLabel
        '
        Me.FirstComboLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstComboLabel.Location = New System.Drawing.Point(13, 62)
        Me.FirstComboLabel.Name = "LabelControl3"
        Me.FirstComboLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstComboLabel.TabIndex = 101
        Me.FirstComboLabel.Text = "Sepet Kağıdı:"
        '
        'SecondCombo
        '
        Me.SecondCombo.Location = New System.Drawing.Point(97, 33)
        Me.SecondCombo.Name = "LabelControl14"
        Me.SecondCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SecondCombo.Properties.Items.AddRange(New Object() {"A3", "A4", "Letter", "Legal", "Executive", "Folio", "Envelope"})
        Me.SecondCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondCombo.TabIndex = 95
        '
        'SecondComboLabel
        '
        Me.SecondComboLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondComboLabel.Location = New System.Drawing.Point(13, 36)
        Me.SecondComboLabel.Name = "LabelControl4"
        Me.SecondComboLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondComboLabel.TabIndex = 96
        Me.SecondComboLabel.Text = "Cari Kağıdı:"
        '
        'ExportGroup
        '
        Me.ExportGroup.Controls.Add(Me.ExportLabel)
        Me.ExportGroup.Controls.Add(Me.ExportPath)
        Me.ExportGroup.Controls.Add(Me.BrowseButton)
        Me.ExportGroup.Location = New System.Drawing.Point(122, 365)
        Me.ExportGroup.Name = "PrintLayoutCheck"
        Me.ExportGroup.Size = New System.Drawing.Size(340, 70)
        Me.ExportGroup.TabIndex = 12
        Me.ExportGroup.Text = "Fiş Yazdırma | Kağıt Boyutu"
        '
        'ExportLabel
        '
        Me.ExportLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExportLabel.Location = New System.Drawing.Point(15, 25)
        Me.ExportLabel.Name = "LabelControl5"
        Me.ExportLabel.Size = New System.Drawing.Size(124, 13)
        Me.ExportLabel.TabIndex = 269
        Me.ExportLabel.Text = "Firma Ayrıntıları Yolu:"
        '
        'ExportPath
        '
        Me.ExportPath.Location = New System.Drawing.Point(15, 44)
        Me.ExportPath.Name = "TextEdit1"
        Me.ExportPath.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ExportPath.Size = New System.Drawing.Size(292, 20)
        Me.ExportPath.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "SimpleButton1"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportParametersForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 444)
        Me.Controls.Add(Me.ExportGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ViewerButton)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.ParametersGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("aon.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "aon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firma Bilgileri"
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.ReportLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportTypeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateGroup.ResumeLayout(False)
        Me.DateGroup.PerformLayout()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportGroup.ResumeLayout(False)
        Me.ExportGroup.PerformLayout()
        CType(Me.ExportPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstComboLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondComboLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportTypeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
