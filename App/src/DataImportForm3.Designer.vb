<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataImportForm3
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataImportForm3))
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckedRowsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExpandButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TimeInput = New DevExpress.XtraEditors.TimeEdit()
        Me.DateInput = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.LookupGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProviderLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotifyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressIndicator = New DevExpress.XtraEditors.ProgressBarControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SecondaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedRowsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateInput.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProviderLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotifyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressIndicator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.NameLabel)
        Me.FilterGroup.Controls.Add(Me.SecondaryCheck)
        Me.FilterGroup.Controls.Add(Me.CheckedRowsCheck)
        Me.FilterGroup.Controls.Add(Me.ExpandButton)
        Me.FilterGroup.Controls.Add(Me.TimeInput)
        Me.FilterGroup.Controls.Add(Me.DateInput)
        Me.FilterGroup.Controls.Add(Me.DateLabel)
        Me.FilterGroup.Controls.Add(Me.OpenButton)
        Me.FilterGroup.Controls.Add(Me.ItemLookup)
        Me.FilterGroup.Controls.Add(Me.ItemLabel)
        Me.FilterGroup.Controls.Add(Me.SelectButton)
        Me.FilterGroup.Controls.Add(Me.CodeLookup)
        Me.FilterGroup.Controls.Add(Me.CodeLabel)
        Me.FilterGroup.Controls.Add(Me.QuantityLabel)
        Me.FilterGroup.Controls.Add(Me.ProviderLookup)
        Me.FilterGroup.Controls.Add(Me.RegionLookup)
        Me.FilterGroup.Controls.Add(Me.RegionLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 2)
        Me.FilterGroup.Name = "BarGrubu"
        Me.FilterGroup.Size = New System.Drawing.Size(436, 205)
        Me.FilterGroup.TabIndex = 332
        Me.FilterGroup.Text = "Genel Ayarlar"
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NameLabel.Appearance.Options.UseForeColor = True
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(300, 106)
        Me.NameLabel.Name = "lblKurKontrol"
        Me.NameLabel.Size = New System.Drawing.Size(0, 13)
        Me.NameLabel.TabIndex = 340
        '
        'SecondaryCheck
        '
        Me.SecondaryCheck.Location = New System.Drawing.Point(125, 180)
        Me.SecondaryCheck.Name = "txtPleksiMiktar"
        Me.SecondaryCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondaryCheck.Properties.Appearance.Options.UseFont = True
        Me.SecondaryCheck.Properties.Caption = "KDV Hesaplanma Şekli 1"
        Me.SecondaryCheck.Size = New System.Drawing.Size(127, 20)
        ToolTipTitleItem8.Text = "KDV Hesaplanma Şekli 1"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Her Bir Satır İçin : Yuvarlanmış Tutar * KDV Oranı"
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        SuperToolTip4.Items.Add(ToolTipItem8)
        Me.SecondaryCheck.SuperTip = SuperToolTip4
        Me.SecondaryCheck.TabIndex = 339
        Me.SecondaryCheck.Visible = False
        '
        'CheckedRowsCheck
        '
        Me.CheckedRowsCheck.Location = New System.Drawing.Point(125, 155)
        Me.CheckedRowsCheck.Name = "cb_varoneceki_siparisleri_gozlemle"
        Me.CheckedRowsCheck.Properties.Caption = "Miktar Gözlemleme ve Otomatik Düzeltme"
        Me.CheckedRowsCheck.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem9.Text = "Miktar Gözlemleme ve Otomatik Düzeltme"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString("ToolTipItem9.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem9)
        Me.CheckedRowsCheck.SuperTip = SuperToolTip5
        Me.CheckedRowsCheck.TabIndex = 338
        '
        'ExpandButton
        '
        Me.ExpandButton.ImageOptions.Image = CType(resources.GetObject("chkInternet.ImageOptions.Image"), System.Drawing.Image)
        Me.ExpandButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ExpandButton.Location = New System.Drawing.Point(376, 77)
        Me.ExpandButton.Name = "chkInternet"
        Me.ExpandButton.Size = New System.Drawing.Size(25, 20)
        Me.ExpandButton.TabIndex = 337
        Me.ExpandButton.TabStop = False
        Me.ExpandButton.Text = "..."
        Me.ExpandButton.ToolTip = "İnternet Siparişleri Getir"
        '
        'TimeInput
        '
        Me.TimeInput.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.TimeInput.Location = New System.Drawing.Point(218, 25)
        Me.TimeInput.Name = "TimeSiparis"
        Me.TimeInput.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeInput.Properties.Mask.EditMask = "HH:mm:ss"
        Me.TimeInput.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeInput.Size = New System.Drawing.Size(51, 20)
        Me.TimeInput.TabIndex = 336
        '
        'DateInput
        '
        Me.DateInput.EditValue = Nothing
        Me.DateInput.Location = New System.Drawing.Point(127, 25)
        Me.DateInput.Name = "DateSiparis"
        Me.DateInput.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateInput.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateInput.Properties.DisplayFormat.FormatString = "dd MMMM yyyy dddd"
        Me.DateInput.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateInput.Properties.EditFormat.FormatString = "dd MMMM yyyy dddd"
        Me.DateInput.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateInput.Properties.Mask.EditMask = "dd MMMM yyyy dddd"
        Me.DateInput.Properties.ShowWeekNumbers = True
        Me.DateInput.Size = New System.Drawing.Size(85, 20)
        Me.DateInput.TabIndex = 335
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DateLabel.Location = New System.Drawing.Point(9, 28)
        Me.DateLabel.Name = "lblSiparisSaatTipi"
        Me.DateLabel.Size = New System.Drawing.Size(66, 13)
        Me.DateLabel.TabIndex = 334
        Me.DateLabel.Text = "Sipariş Tarihi"
        '
        'OpenButton
        '
        Me.OpenButton.ImageOptions.Image = CType(resources.GetObject("chkSiparisFisGetir.ImageOptions.Image"), System.Drawing.Image)
        Me.OpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenButton.Location = New System.Drawing.Point(404, 51)
        Me.OpenButton.Name = "chkSiparisFisGetir"
        Me.OpenButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenButton.TabIndex = 333
        Me.OpenButton.TabStop = False
        Me.OpenButton.Text = "..."
        Me.OpenButton.ToolTip = "Sipariş Fişi Getir"
        '
        'ItemLookup
        '
        Me.ItemLookup.EditValue = ""
        Me.ItemLookup.Location = New System.Drawing.Point(127, 51)
        Me.ItemLookup.Name = "txtSiparisFisNo"
        Me.ItemLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemLookup.Properties.NullText = ""
        Me.ItemLookup.Properties.PopupView = Me.LookupGridView
        Me.ItemLookup.Size = New System.Drawing.Size(248, 20)
        Me.ItemLookup.TabIndex = 331
        '
        'LookupGridView
        '
        Me.LookupGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.LookupGridView.Name = "grdvListe1"
        Me.LookupGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.LookupGridView.OptionsView.ShowGroupPanel = False
        '
        'ItemLabel
        '
        Me.ItemLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemLabel.Appearance.Options.UseFont = True
        Me.ItemLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ItemLabel.Location = New System.Drawing.Point(9, 54)
        Me.ItemLabel.Name = "anafolder"
        Me.ItemLabel.Size = New System.Drawing.Size(49, 13)
        Me.ItemLabel.TabIndex = 330
        Me.ItemLabel.Text = "Sipariş No"
        '
        'SelectButton
        '
        Me.SelectButton.ImageOptions.Image = CType(resources.GetObject("chkEsitlerMagGiris.ImageOptions.Image"), System.Drawing.Image)
        Me.SelectButton.Location = New System.Drawing.Point(376, 51)
        Me.SelectButton.Name = "chkEsitlerMagGiris"
        Me.SelectButton.Size = New System.Drawing.Size(26, 20)
        Me.SelectButton.TabIndex = 332
        Me.SelectButton.TabStop = False
        Me.SelectButton.ToolTip = "Gidecek Stok İsmine Göre Giriş Kaydı Getir"
        '
        'CodeLookup
        '
        Me.CodeLookup.Location = New System.Drawing.Point(127, 77)
        Me.CodeLookup.Name = "txtKaynakMag"
        Me.CodeLookup.Properties.BestFitRowCount = 100
        Me.CodeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeLookup.Properties.DropDownRows = 10
        Me.CodeLookup.Properties.NullText = ""
        Me.CodeLookup.Properties.ValidateOnEnterKey = True
        Me.CodeLookup.Size = New System.Drawing.Size(248, 20)
        Me.CodeLookup.TabIndex = 326
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CodeLabel.Location = New System.Drawing.Point(9, 106)
        Me.CodeLabel.Name = "lblGidecekMagaza"
        Me.CodeLabel.Size = New System.Drawing.Size(103, 13)
        Me.CodeLabel.TabIndex = 101
        Me.CodeLabel.Text = "Vade Sınırlandırma"
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.QuantityLabel.Appearance.Options.UseFont = True
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.QuantityLabel.Location = New System.Drawing.Point(9, 132)
        Me.QuantityLabel.Name = "lblGidecekFirma"
        Me.QuantityLabel.Size = New System.Drawing.Size(50, 13)
        Me.QuantityLabel.TabIndex = 328
        Me.QuantityLabel.Text = "Paketleyen"
        '
        'ProviderLookup
        '
        Me.ProviderLookup.Location = New System.Drawing.Point(127, 103)
        Me.ProviderLookup.Name = "txtHedefMag"
        Me.ProviderLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProviderLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProviderLookup.Properties.MaxLength = 12
        Me.ProviderLookup.Properties.NullText = ""
        Me.ProviderLookup.Size = New System.Drawing.Size(158, 20)
        Me.ProviderLookup.TabIndex = 102
        '
        'RegionLookup
        '
        Me.RegionLookup.Location = New System.Drawing.Point(127, 129)
        Me.RegionLookup.Name = "txtKaynakFirma"
        Me.RegionLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RegionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookup.Properties.MaxLength = 12
        Me.RegionLookup.Properties.NullText = ""
        Me.RegionLookup.Size = New System.Drawing.Size(158, 20)
        Me.RegionLookup.TabIndex = 329
        '
        'RegionLabel
        '
        Me.RegionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RegionLabel.Appearance.Options.UseFont = True
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RegionLabel.Location = New System.Drawing.Point(9, 80)
        Me.RegionLabel.Name = "lblKaynakMagaza"
        Me.RegionLabel.Size = New System.Drawing.Size(112, 13)
        Me.RegionLabel.TabIndex = 327
        Me.RegionLabel.Text = "Gönderilecek Mağaza"
        '
        'ProcessButton
        '
        Me.ProcessButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ProcessButton.Appearance.Options.UseFont = True
        Me.ProcessButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.ProcessButton.Location = New System.Drawing.Point(286, 219)
        Me.ProcessButton.Name = "chkTest"
        Me.ProcessButton.Size = New System.Drawing.Size(146, 36)
        Me.ProcessButton.TabIndex = 333
        Me.ProcessButton.Text = "Aktarımı Başlat"
        '
        'NotifyCheck
        '
        Me.NotifyCheck.EditValue = True
        Me.NotifyCheck.Location = New System.Drawing.Point(10, 227)
        Me.NotifyCheck.Name = "simpleButton1"
        Me.NotifyCheck.Properties.Caption = "Aktarımdan Sonra Siparişe Git"
        Me.NotifyCheck.Size = New System.Drawing.Size(149, 20)
        ToolTipTitleItem10.Text = "Aktarımdan Sonra Siparişe Git"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Aktarım Bittikten Sonra Oluşan Malzeme Çıkış Siparişini Ekran da Açar."
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        SuperToolTip6.Items.Add(ToolTipItem10)
        Me.NotifyCheck.SuperTip = SuperToolTip6
        Me.NotifyCheck.TabIndex = 334
        '
        'ProgressIndicator
        '
        Me.ProgressIndicator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressIndicator.Location = New System.Drawing.Point(5, 266)
        Me.ProgressIndicator.Name = "btnAktar"
        Me.ProgressIndicator.Properties.ShowTitle = True
        Me.ProgressIndicator.Properties.Step = 1
        Me.ProgressIndicator.Size = New System.Drawing.Size(434, 30)
        Me.ProgressIndicator.TabIndex = 335
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(12, 156)
        Me.WarningLabel.Name = "lblGidecekSirketFatNo"
        Me.WarningLabel.Size = New System.Drawing.Size(0, 13)
        Me.WarningLabel.TabIndex = 336
        '
        'DataImportForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 301)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.ProgressIndicator)
        Me.Controls.Add(Me.NotifyCheck)
        Me.Controls.Add(Me.ProcessButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.MaximizeBox = False
        Me.Name = "DataImportForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tüm Stokları Aktar"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SecondaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedRowsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateInput.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProviderLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotifyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressIndicator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TimeInput As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateInput As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents LookupGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProviderLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotifyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExpandButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressIndicator As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedRowsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
End Class
