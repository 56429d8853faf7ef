<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemDetailsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemDetailsForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FillDescriptionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FillCpvButton = New DevExpress.XtraEditors.SimpleButton()
        Me.JsonMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CountryOfOriginEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountryOfOriginLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SchemeVersionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SchemeVersionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SellerIdentifierEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SellerIdentifierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemInfoDescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemInfoDescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SchemeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SchemeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CpvEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CpvLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinkOneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinkOneEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LinkTwoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinkTwoEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LinkThreeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinkThreeEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.JsonMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryOfOriginEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemeVersionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SellerIdentifierEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemInfoDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CpvEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkOneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkTwoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkThreeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.FillDescriptionButton)
        Me.InputGroup.Controls.Add(Me.FillCpvButton)
        Me.InputGroup.Controls.Add(Me.JsonMemo)
        Me.InputGroup.Controls.Add(Me.CountryOfOriginEdit)
        Me.InputGroup.Controls.Add(Me.CountryOfOriginLabel)
        Me.InputGroup.Controls.Add(Me.SchemeVersionEdit)
        Me.InputGroup.Controls.Add(Me.SchemeVersionLabel)
        Me.InputGroup.Controls.Add(Me.SellerIdentifierEdit)
        Me.InputGroup.Controls.Add(Me.SellerIdentifierLabel)
        Me.InputGroup.Controls.Add(Me.ItemInfoDescriptionEdit)
        Me.InputGroup.Controls.Add(Me.ItemInfoDescriptionLabel)
        Me.InputGroup.Controls.Add(Me.SchemeEdit)
        Me.InputGroup.Controls.Add(Me.SchemeLabel)
        Me.InputGroup.Controls.Add(Me.CpvEdit)
        Me.InputGroup.Controls.Add(Me.CpvLabel)
        Me.InputGroup.Location = New System.Drawing.Point(3, 12)
        Me.InputGroup.Name = "InputGroup"
        Me.InputGroup.Size = New System.Drawing.Size(497, 188)
        Me.InputGroup.TabIndex = 0
        Me.InputGroup.Text = "Dane"
        '
        'FillDescriptionButton
        '
        Me.FillDescriptionButton.ImageOptions.Image = CType(resources.GetObject("FillDescriptionButton.ImageOptions.Image"), System.Drawing.Image)
        Me.FillDescriptionButton.Location = New System.Drawing.Point(95, 104)
        Me.FillDescriptionButton.Name = "FillDescriptionButton"
        Me.FillDescriptionButton.Size = New System.Drawing.Size(23, 20)
        Me.FillDescriptionButton.TabIndex = 638
        Me.FillDescriptionButton.TabStop = False
        Me.FillDescriptionButton.ToolTip = "Uzupełnienie"
        '
        'FillCpvButton
        '
        Me.FillCpvButton.ImageOptions.Image = CType(resources.GetObject("FillCpvButton.ImageOptions.Image"), System.Drawing.Image)
        Me.FillCpvButton.Location = New System.Drawing.Point(95, 26)
        Me.FillCpvButton.Name = "FillCpvButton"
        Me.FillCpvButton.Size = New System.Drawing.Size(23, 20)
        Me.FillCpvButton.TabIndex = 637
        Me.FillCpvButton.TabStop = False
        Me.FillCpvButton.ToolTip = "Schowka"
        '
        'JsonMemo
        '
        Me.JsonMemo.Location = New System.Drawing.Point(357, 25)
        Me.JsonMemo.Name = "JsonMemo"
        Me.JsonMemo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.JsonMemo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JsonMemo.Properties.Appearance.Options.UseBackColor = True
        Me.JsonMemo.Properties.MaxLength = 50
        Me.JsonMemo.Size = New System.Drawing.Size(84, 19)
        Me.JsonMemo.TabIndex = 619
        Me.JsonMemo.Visible = False
        '
        'CountryOfOriginEdit
        '
        Me.CountryOfOriginEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountryOfOriginEdit.Location = New System.Drawing.Point(120, 156)
        Me.CountryOfOriginEdit.Name = "CountryOfOriginEdit"
        Me.CountryOfOriginEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CountryOfOriginEdit.Properties.MaxLength = 50
        Me.CountryOfOriginEdit.Size = New System.Drawing.Size(372, 20)
        Me.CountryOfOriginEdit.TabIndex = 15
        '
        'CountryOfOriginLabel
        '
        Me.CountryOfOriginLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.CountryOfOriginLabel.Appearance.Options.UseForeColor = True
        Me.CountryOfOriginLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountryOfOriginLabel.Location = New System.Drawing.Point(4, 156)
        Me.CountryOfOriginLabel.Name = "CountryOfOriginLabel"
        Me.CountryOfOriginLabel.Size = New System.Drawing.Size(86, 13)
        ToolTipTitleItem1.Text = "Wartość pola obowiązkowa"
        ToolTipItem1.Text = "Pole /Dane/KrajSprzedawcy"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CountryOfOriginLabel.SuperTip = SuperToolTip1
        Me.CountryOfOriginLabel.TabIndex = 579
        Me.CountryOfOriginLabel.Text = "Kod kraju EKPO"
        '
        'SchemeVersionEdit
        '
        Me.SchemeVersionEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchemeVersionEdit.Location = New System.Drawing.Point(120, 78)
        Me.SchemeVersionEdit.Name = "SchemeVersionEdit"
        Me.SchemeVersionEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SchemeVersionEdit.Properties.MaxLength = 50
        Me.SchemeVersionEdit.Size = New System.Drawing.Size(372, 20)
        Me.SchemeVersionEdit.TabIndex = 9
        '
        'SchemeVersionLabel
        '
        Me.SchemeVersionLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.SchemeVersionLabel.Appearance.Options.UseForeColor = True
        Me.SchemeVersionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SchemeVersionLabel.Location = New System.Drawing.Point(4, 78)
        Me.SchemeVersionLabel.Name = "SchemeVersionLabel"
        Me.SchemeVersionLabel.Size = New System.Drawing.Size(85, 13)
        ToolTipTitleItem2.Text = "Wartość pola opcjonalna"
        ToolTipItem2.Text = "Pole ItemInfo/Description"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SchemeVersionLabel.SuperTip = SuperToolTip2
        Me.SchemeVersionLabel.TabIndex = 575
        Me.SchemeVersionLabel.Text = "Nazwa produktu"
        '
        'SellerIdentifierEdit
        '
        Me.SellerIdentifierEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SellerIdentifierEdit.Location = New System.Drawing.Point(120, 130)
        Me.SellerIdentifierEdit.Name = "SellerIdentifierEdit"
        Me.SellerIdentifierEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SellerIdentifierEdit.Properties.MaxLength = 50
        Me.SellerIdentifierEdit.Size = New System.Drawing.Size(372, 20)
        Me.SellerIdentifierEdit.TabIndex = 13
        '
        'SellerIdentifierLabel
        '
        Me.SellerIdentifierLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.SellerIdentifierLabel.Appearance.Options.UseForeColor = True
        Me.SellerIdentifierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SellerIdentifierLabel.Location = New System.Drawing.Point(4, 130)
        Me.SellerIdentifierLabel.Name = "SellerIdentifierLabel"
        Me.SellerIdentifierLabel.Size = New System.Drawing.Size(79, 13)
        ToolTipTitleItem3.Text = "Wartość pola obowiązkowa"
        ToolTipItem3.Text = "Pole /ItemInfo/SellerItemIdent"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SellerIdentifierLabel.SuperTip = SuperToolTip3
        Me.SellerIdentifierLabel.TabIndex = 14
        Me.SellerIdentifierLabel.Text = "Identy.sprzed."
        '
        'ItemInfoDescriptionEdit
        '
        Me.ItemInfoDescriptionEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemInfoDescriptionEdit.Location = New System.Drawing.Point(120, 104)
        Me.ItemInfoDescriptionEdit.Name = "ItemInfoDescriptionEdit"
        Me.ItemInfoDescriptionEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ItemInfoDescriptionEdit.Properties.MaxLength = 50
        Me.ItemInfoDescriptionEdit.Size = New System.Drawing.Size(372, 20)
        Me.ItemInfoDescriptionEdit.TabIndex = 11
        '
        'ItemInfoDescriptionLabel
        '
        Me.ItemInfoDescriptionLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ItemInfoDescriptionLabel.Appearance.Options.UseForeColor = True
        Me.ItemInfoDescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ItemInfoDescriptionLabel.Location = New System.Drawing.Point(4, 104)
        Me.ItemInfoDescriptionLabel.Name = "ItemInfoDescriptionLabel"
        Me.ItemInfoDescriptionLabel.Size = New System.Drawing.Size(85, 13)
        ToolTipTitleItem4.Text = "Wartość pola obowiązkowa"
        ToolTipItem4.Text = "Pole ItemInfo/description"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ItemInfoDescriptionLabel.SuperTip = SuperToolTip4
        Me.ItemInfoDescriptionLabel.TabIndex = 12
        Me.ItemInfoDescriptionLabel.Text = "Opis pozycji"
        '
        'SchemeEdit
        '
        Me.SchemeEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchemeEdit.Location = New System.Drawing.Point(120, 52)
        Me.SchemeEdit.Name = "SchemeEdit"
        Me.SchemeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SchemeEdit.Properties.MaxLength = 50
        Me.SchemeEdit.Size = New System.Drawing.Size(372, 20)
        Me.SchemeEdit.TabIndex = 7
        '
        'SchemeLabel
        '
        Me.SchemeLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.SchemeLabel.Appearance.Options.UseForeColor = True
        Me.SchemeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SchemeLabel.Location = New System.Drawing.Point(4, 52)
        Me.SchemeLabel.Name = "SchemeLabel"
        Me.SchemeLabel.Size = New System.Drawing.Size(88, 13)
        ToolTipTitleItem5.Text = "Wartość pola opcjonalna"
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.SchemeLabel.SuperTip = SuperToolTip5
        Me.SchemeLabel.TabIndex = 10
        Me.SchemeLabel.Text = "CPV Scheme ID"
        '
        'CpvEdit
        '
        Me.CpvEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CpvEdit.Location = New System.Drawing.Point(121, 26)
        Me.CpvEdit.Name = "CpvEdit"
        Me.CpvEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CpvEdit.Properties.MaxLength = 50
        Me.CpvEdit.Size = New System.Drawing.Size(165, 20)
        Me.CpvEdit.TabIndex = 5
        '
        'CpvLabel
        '
        Me.CpvLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.CpvLabel.Appearance.Options.UseForeColor = True
        Me.CpvLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CpvLabel.Location = New System.Drawing.Point(4, 26)
        Me.CpvLabel.Name = "CpvLabel"
        Me.CpvLabel.Size = New System.Drawing.Size(61, 13)
        ToolTipTitleItem6.Text = "Wartość pola opcjonalna"
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CpvLabel.SuperTip = SuperToolTip6
        Me.CpvLabel.TabIndex = 8
        Me.CpvLabel.Text = "kod PKWiU"
        '
        'ShareButton
        '
        Me.ShareButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ShareButton.Appearance.Options.UseFont = True
        Me.ShareButton.ImageOptions.Image = CType(ImageResources.LoadBitmap095(), System.Drawing.Image)
        Me.ShareButton.Location = New System.Drawing.Point(333, 206)
        Me.ShareButton.Name = "ShareButton"
        Me.ShareButton.Size = New System.Drawing.Size(162, 35)
        Me.ShareButton.TabIndex = 617
        Me.ShareButton.Text = "Zapisz do nationality"
        '
        'LinkOneLabel
        '
        Me.LinkOneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LinkOneLabel.Location = New System.Drawing.Point(7, 250)
        Me.LinkOneLabel.Name = "LinkOneLabel"
        Me.LinkOneLabel.Size = New System.Drawing.Size(19, 13)
        Me.LinkOneLabel.TabIndex = 619
        Me.LinkOneLabel.Text = "CpvEdit"
        '
        'LinkOneEdit
        '
        Me.LinkOneEdit.EditValue = "https://portal.example/SystemCPV"
        Me.LinkOneEdit.Location = New System.Drawing.Point(105, 247)
        Me.LinkOneEdit.Name = "LinkOneEdit"
        Me.LinkOneEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.LinkOneEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LinkOneEdit.Properties.ReadOnly = True
        Me.LinkOneEdit.Size = New System.Drawing.Size(390, 20)
        Me.LinkOneEdit.TabIndex = 618
        '
        'LinkTwoLabel
        '
        Me.LinkTwoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LinkTwoLabel.Location = New System.Drawing.Point(7, 276)
        Me.LinkTwoLabel.Name = "LinkTwoLabel"
        Me.LinkTwoLabel.Size = New System.Drawing.Size(88, 13)
        Me.LinkTwoLabel.TabIndex = 621
        Me.LinkTwoLabel.Text = "CPV Scheme ID"
        '
        'LinkTwoEdit
        '
        Me.LinkTwoEdit.EditValue = "https://portal.example/openDataPoc/CPV"
        Me.LinkTwoEdit.Location = New System.Drawing.Point(105, 273)
        Me.LinkTwoEdit.Name = "LinkTwoEdit"
        Me.LinkTwoEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.LinkTwoEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LinkTwoEdit.Properties.ReadOnly = True
        Me.LinkTwoEdit.Size = New System.Drawing.Size(390, 20)
        Me.LinkTwoEdit.TabIndex = 620
        '
        'LinkThreeLabel
        '
        Me.LinkThreeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LinkThreeLabel.Location = New System.Drawing.Point(7, 302)
        Me.LinkThreeLabel.Name = "LinkThreeLabel"
        Me.LinkThreeLabel.Size = New System.Drawing.Size(86, 13)
        Me.LinkThreeLabel.TabIndex = 623
        Me.LinkThreeLabel.Text = "Kod kraju EKPO"
        '
        'LinkThreeEdit
        '
        Me.LinkThreeEdit.EditValue = "https://ec.europa.eu/eurostat/ramon/nomenclatures/index.cfm"
        Me.LinkThreeEdit.Location = New System.Drawing.Point(105, 299)
        Me.LinkThreeEdit.Name = "LinkThreeEdit"
        Me.LinkThreeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.LinkThreeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LinkThreeEdit.Properties.ReadOnly = True
        Me.LinkThreeEdit.Size = New System.Drawing.Size(390, 20)
        Me.LinkThreeEdit.TabIndex = 622
        '
        'ResetButton
        '
        Me.ResetButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ResetButton.Appearance.Options.UseFont = True
        Me.ResetButton.ImageOptions.Image = CType(ImageResources.GetBitmap543(), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(124, 206)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(136, 35)
        Me.ResetButton.TabIndex = 624
        Me.ResetButton.Text = "Odczytaj z nationality"
        '
        'ItemDetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 331)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.LinkThreeLabel)
        Me.Controls.Add(Me.LinkThreeEdit)
        Me.Controls.Add(Me.LinkTwoLabel)
        Me.Controls.Add(Me.LinkTwoEdit)
        Me.Controls.Add(Me.LinkOneLabel)
        Me.Controls.Add(Me.LinkOneEdit)
        Me.Controls.Add(Me.ShareButton)
        Me.Controls.Add(Me.InputGroup)
        Me.IconOptions.Image = CType(ImageResources.GetBitmap610(), System.Drawing.Image)
        Me.KeyPreview = True
        Me.Name = "ItemDetailsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dane"
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.JsonMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryOfOriginEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemeVersionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SellerIdentifierEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemInfoDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CpvEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkOneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkTwoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkThreeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CpvEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CpvLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SellerIdentifierEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SellerIdentifierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemInfoDescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemInfoDescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SchemeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SchemeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SchemeVersionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SchemeVersionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents JsonMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CountryOfOriginEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountryOfOriginLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkOneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkOneEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LinkTwoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkTwoEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LinkThreeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkThreeEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents FillCpvButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FillDescriptionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
End Class
