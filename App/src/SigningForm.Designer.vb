<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SigningForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SigningForm))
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
        Me.ShowPanelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UidFetchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenQrCodeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExternalFetchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QrCodeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.AuthCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AuthCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExternalIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExternalIdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QrCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QrCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UidEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UidLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MarkEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MarkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.OpenUrlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QrUrlLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QrUrlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QrUrlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HiddenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OutputTab = New DevExpress.XtraTab.XtraTabPage()
        Me.OutputMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExternalIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QrCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UidEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.QrUrlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutputTab.SuspendLayout()
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShowPanelButton
        '
        Me.ShowPanelButton.ImageOptions.Image = ImageResources.GetBitmap47()
        Me.ShowPanelButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ShowPanelButton.Location = New System.Drawing.Point(285, 193)
        Me.ShowPanelButton.Name = "ShowPanelButton"
        Me.ShowPanelButton.Size = New System.Drawing.Size(96, 28)
        Me.ShowPanelButton.TabIndex = 580
        Me.ShowPanelButton.TabStop = False
        Me.ShowPanelButton.Text = ""
        Me.ShowPanelButton.ToolTip = ""
        Me.ShowPanelButton.Visible = False
        '
        'UidFetchButton
        '
        Me.UidFetchButton.ImageOptions.Image = ImageResources.GetBitmap1115()
        Me.UidFetchButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.UidFetchButton.Location = New System.Drawing.Point(466, 37)
        Me.UidFetchButton.Name = "UidFetchButton"
        Me.UidFetchButton.Size = New System.Drawing.Size(24, 20)
        Me.UidFetchButton.TabIndex = 579
        Me.UidFetchButton.TabStop = False
        Me.UidFetchButton.ToolTip = ""
        Me.UidFetchButton.Visible = False
        '
        'OpenQrCodeButton
        '
        Me.OpenQrCodeButton.ImageOptions.Image = ImageResources.GetBitmap033()
        Me.OpenQrCodeButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenQrCodeButton.Location = New System.Drawing.Point(466, 63)
        Me.OpenQrCodeButton.Name = "OpenQrCodeButton"
        Me.OpenQrCodeButton.Size = New System.Drawing.Size(24, 20)
        Me.OpenQrCodeButton.TabIndex = 578
        Me.OpenQrCodeButton.TabStop = False
        Me.OpenQrCodeButton.Text = "cmdDebug2"
        Me.OpenQrCodeButton.ToolTip = "Αποτέλεσμα (Ανάγνωση από Τελωνεία)"
        '
        'ExternalFetchButton
        '
        Me.ExternalFetchButton.ImageOptions.Image = ImageResources.GetBitmap1115()
        Me.ExternalFetchButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ExternalFetchButton.Location = New System.Drawing.Point(100, 141)
        Me.ExternalFetchButton.Name = "ExternalFetchButton"
        Me.ExternalFetchButton.Size = New System.Drawing.Size(29, 20)
        Me.ExternalFetchButton.TabIndex = 577
        Me.ExternalFetchButton.TabStop = False
        Me.ExternalFetchButton.ToolTip = ""
        Me.ExternalFetchButton.Visible = False
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReferenceEdit.Location = New System.Drawing.Point(132, 115)
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.ReferenceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceEdit.Size = New System.Drawing.Size(357, 20)
        Me.ReferenceEdit.TabIndex = 576
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReferenceLabel.Location = New System.Drawing.Point(7, 118)
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ReferenceLabel.Size = New System.Drawing.Size(72, 13)
        ToolTipTitleItem1.Text = "Ρητή Επωνυμία ΦΚ στο ΦΠΑ"
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ReferenceLabel.SuperTip = SuperToolTip1
        Me.ReferenceLabel.TabIndex = 575
        Me.ReferenceLabel.Text = "txtSelTitle"
        '
        'QrCodeButton
        '
        Me.QrCodeButton.ImageOptions.Image = ImageResources.LoadBitmap073()
        Me.QrCodeButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.QrCodeButton.Location = New System.Drawing.Point(100, 63)
        Me.QrCodeButton.Name = "QrCodeButton"
        Me.QrCodeButton.Size = New System.Drawing.Size(29, 20)
        Me.QrCodeButton.TabIndex = 574
        Me.QrCodeButton.TabStop = False
        Me.QrCodeButton.Text = "cmdDebug2"
        Me.QrCodeButton.ToolTip = "Ανοίγει το Link ΑΑΔΕ (Ανάγνωση από Τελωνεία)"
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(7, 199)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(42, 13)
        Me.StatusLabel.TabIndex = 573
        Me.StatusLabel.Text = ""
        '
        'StatusLookup
        '
        Me.StatusLookup.Location = New System.Drawing.Point(132, 193)
        Me.StatusLookup.Name = "StatusLookup"
        Me.StatusLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookup.Properties.NullText = String.Empty
        Me.StatusLookup.Size = New System.Drawing.Size(135, 20)
        ToolTipTitleItem2.Text = "Ρητή Επωνυμία ΦΚ στο ΦΠΑ"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.StatusLookup.SuperTip = SuperToolTip2
        Me.StatusLookup.TabIndex = 572
        '
        'AuthCodeEdit
        '
        Me.AuthCodeEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthCodeEdit.Location = New System.Drawing.Point(132, 167)
        Me.AuthCodeEdit.Name = "AuthCodeEdit"
        Me.AuthCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AuthCodeEdit.Size = New System.Drawing.Size(357, 20)
        Me.AuthCodeEdit.TabIndex = 15
        '
        'AuthCodeLabel
        '
        Me.AuthCodeLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AuthCodeLabel.Appearance.Options.UseForeColor = True
        Me.AuthCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.AuthCodeLabel.Location = New System.Drawing.Point(7, 170)
        Me.AuthCodeLabel.Name = "AuthCodeLabel"
        Me.AuthCodeLabel.Size = New System.Drawing.Size(77, 13)
        ToolTipTitleItem3.Text = ""
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.AuthCodeLabel.SuperTip = SuperToolTip3
        Me.AuthCodeLabel.TabIndex = 14
        Me.AuthCodeLabel.Text = ""
        '
        'ExternalIdEdit
        '
        Me.ExternalIdEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExternalIdEdit.Location = New System.Drawing.Point(132, 141)
        Me.ExternalIdEdit.Name = "ExternalIdEdit"
        Me.ExternalIdEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ExternalIdEdit.Size = New System.Drawing.Size(357, 20)
        Me.ExternalIdEdit.TabIndex = 13
        '
        'ExternalIdLabel
        '
        Me.ExternalIdLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ExternalIdLabel.Appearance.Options.UseForeColor = True
        Me.ExternalIdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExternalIdLabel.Location = New System.Drawing.Point(7, 144)
        Me.ExternalIdLabel.Name = "ExternalIdLabel"
        Me.ExternalIdLabel.Size = New System.Drawing.Size(45, 13)
        ToolTipTitleItem4.Text = ""
        ToolTipItem4.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ExternalIdLabel.SuperTip = SuperToolTip4
        Me.ExternalIdLabel.TabIndex = 12
        Me.ExternalIdLabel.Text = ""
        '
        'QrCodeEdit
        '
        Me.QrCodeEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QrCodeEdit.Location = New System.Drawing.Point(132, 63)
        Me.QrCodeEdit.Name = "QrCodeEdit"
        Me.QrCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.QrCodeEdit.Size = New System.Drawing.Size(333, 20)
        Me.QrCodeEdit.TabIndex = 11
        '
        'QrCodeLabel
        '
        Me.QrCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.QrCodeLabel.Location = New System.Drawing.Point(7, 66)
        Me.QrCodeLabel.Name = "QrCodeLabel"
        Me.QrCodeLabel.Size = New System.Drawing.Size(59, 13)
        Me.QrCodeLabel.TabIndex = 10
        Me.QrCodeLabel.Text = "Αποτέλεσμα"
        '
        'UidEdit
        '
        Me.UidEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UidEdit.Location = New System.Drawing.Point(133, 37)
        Me.UidEdit.Name = "UidEdit"
        Me.UidEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UidEdit.Size = New System.Drawing.Size(332, 20)
        Me.UidEdit.TabIndex = 9
        '
        'UidLabel
        '
        Me.UidLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UidLabel.Location = New System.Drawing.Point(8, 40)
        Me.UidLabel.Name = "UidLabel"
        Me.UidLabel.Size = New System.Drawing.Size(111, 13)
        Me.UidLabel.TabIndex = 8
        Me.UidLabel.Text = ""
        '
        'MarkEdit
        '
        Me.MarkEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MarkEdit.Location = New System.Drawing.Point(133, 11)
        Me.MarkEdit.Name = "MarkEdit"
        Me.MarkEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MarkEdit.Size = New System.Drawing.Size(357, 20)
        Me.MarkEdit.TabIndex = 7
        '
        'MarkLabel
        '
        Me.MarkLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MarkLabel.Location = New System.Drawing.Point(8, 14)
        Me.MarkLabel.Name = "MarkLabel"
        Me.MarkLabel.Size = New System.Drawing.Size(33, 13)
        Me.MarkLabel.TabIndex = 6
        Me.MarkLabel.Text = ""
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ApplyButton.Appearance.Options.UseFont = True
        Me.ApplyButton.ImageOptions.Image = ImageResources.BitmapResource009()
        Me.ApplyButton.Location = New System.Drawing.Point(285, 227)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(205, 35)
        ToolTipTitleItem5.Text = "Aναζήτηση Παραστατικού"
        ToolTipItem5.Text = "Εμφανίζει το παραστατικό στο κύριο ΟΚΑΝΑ της εποψης πώλησης (Panorama) σύμφωνα μ" &
    "ε τα προκαθορισμένα φίλτρα"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ApplyButton.SuperTip = SuperToolTip5
        Me.ApplyButton.TabIndex = 616
        Me.ApplyButton.Text = "Αναζήτηση Παραστατικού"
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.ExportButton.Location = New System.Drawing.Point(3, 224)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(183, 35)
        ToolTipTitleItem6.Text = "Αποστολή xml συστήματος στο Myclass"
        ToolTipItem6.Text = "Στέλνει και ενημερώνει τα δεδομένα από το νέο xml"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ExportButton.SuperTip = SuperToolTip6
        Me.ExportButton.TabIndex = 617
        Me.ExportButton.Text = "Αποστολή xml "
        Me.ExportButton.Visible = False
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Location = New System.Drawing.Point(3, 12)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.DetailsTab
        Me.MainTabControl.Size = New System.Drawing.Size(499, 297)
        Me.MainTabControl.TabIndex = 618
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.OutputTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.OpenUrlButton)
        Me.DetailsTab.Controls.Add(Me.QrUrlLabel)
        Me.DetailsTab.Controls.Add(Me.QrUrlEdit)
        Me.DetailsTab.Controls.Add(Me.QrUrlButton)
        Me.DetailsTab.Controls.Add(Me.HiddenButton)
        Me.DetailsTab.Controls.Add(Me.ShowPanelButton)
        Me.DetailsTab.Controls.Add(Me.ApplyButton)
        Me.DetailsTab.Controls.Add(Me.ExportButton)
        Me.DetailsTab.Controls.Add(Me.MarkEdit)
        Me.DetailsTab.Controls.Add(Me.UidFetchButton)
        Me.DetailsTab.Controls.Add(Me.MarkLabel)
        Me.DetailsTab.Controls.Add(Me.OpenQrCodeButton)
        Me.DetailsTab.Controls.Add(Me.UidLabel)
        Me.DetailsTab.Controls.Add(Me.ExternalFetchButton)
        Me.DetailsTab.Controls.Add(Me.UidEdit)
        Me.DetailsTab.Controls.Add(Me.ReferenceEdit)
        Me.DetailsTab.Controls.Add(Me.QrCodeLabel)
        Me.DetailsTab.Controls.Add(Me.ReferenceLabel)
        Me.DetailsTab.Controls.Add(Me.QrCodeEdit)
        Me.DetailsTab.Controls.Add(Me.QrCodeButton)
        Me.DetailsTab.Controls.Add(Me.ExternalIdLabel)
        Me.DetailsTab.Controls.Add(Me.StatusLabel)
        Me.DetailsTab.Controls.Add(Me.ExternalIdEdit)
        Me.DetailsTab.Controls.Add(Me.StatusLookup)
        Me.DetailsTab.Controls.Add(Me.AuthCodeLabel)
        Me.DetailsTab.Controls.Add(Me.AuthCodeEdit)
        Me.DetailsTab.ImageOptions.Image = ImageResources.GetBitmap610()
        Me.DetailsTab.Name = "DetailsTab"
        Me.DetailsTab.Size = New System.Drawing.Size(497, 269)
        Me.DetailsTab.Text = "Παλαιό Σύστημα ΑΑΔΕ"
        '
        'OpenUrlButton
        '
        Me.OpenUrlButton.ImageOptions.Image = ImageResources.GetBitmap033()
        Me.OpenUrlButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenUrlButton.Location = New System.Drawing.Point(466, 89)
        Me.OpenUrlButton.Name = "OpenUrlButton"
        Me.OpenUrlButton.Size = New System.Drawing.Size(24, 20)
        Me.OpenUrlButton.TabIndex = 622
        Me.OpenUrlButton.TabStop = False
        Me.OpenUrlButton.Text = "cmdDebug2"
        Me.OpenUrlButton.ToolTip = "Αποτέλεσμα (Ανάγνωση από Τελωνεία)"
        '
        'QrUrlLabel
        '
        Me.QrUrlLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.QrUrlLabel.Location = New System.Drawing.Point(7, 92)
        Me.QrUrlLabel.Name = "QrUrlLabel"
        Me.QrUrlLabel.Size = New System.Drawing.Size(59, 13)
        Me.QrUrlLabel.TabIndex = 619
        Me.QrUrlLabel.Text = "Link AADE"
        '
        'QrUrlEdit
        '
        Me.QrUrlEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QrUrlEdit.Location = New System.Drawing.Point(132, 89)
        Me.QrUrlEdit.Name = "QrUrlEdit"
        Me.QrUrlEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.QrUrlEdit.Size = New System.Drawing.Size(333, 20)
        Me.QrUrlEdit.TabIndex = 620
        '
        'QrUrlButton
        '
        Me.QrUrlButton.ImageOptions.Image = ImageResources.LoadBitmap073()
        Me.QrUrlButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.QrUrlButton.Location = New System.Drawing.Point(100, 89)
        Me.QrUrlButton.Name = "QrUrlButton"
        Me.QrUrlButton.Size = New System.Drawing.Size(29, 20)
        Me.QrUrlButton.TabIndex = 621
        Me.QrUrlButton.TabStop = False
        Me.QrUrlButton.Text = "cmdDebug2"
        Me.QrUrlButton.ToolTip = "Ανοίγει το Link ΑΑΔΕ (Ανάγνωση από Τελωνεία)"
        '
        'HiddenButton
        '
        Me.HiddenButton.ImageOptions.Image = ImageResources.LoadBitmap075()
        Me.HiddenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.HiddenButton.Location = New System.Drawing.Point(105, 10)
        Me.HiddenButton.Name = "HiddenButton"
        Me.HiddenButton.Size = New System.Drawing.Size(24, 20)
        Me.HiddenButton.TabIndex = 618
        Me.HiddenButton.TabStop = False
        Me.HiddenButton.Visible = False
        '
        'OutputTab
        '
        Me.OutputTab.Controls.Add(Me.OutputMemo)
        Me.OutputTab.ImageOptions.Image = ImageResources.BitmapResource061()
        Me.OutputTab.Name = "OutputTab"
        Me.OutputTab.Size = New System.Drawing.Size(497, 269)
        Me.OutputTab.Text = "Μαρκ Νέου ΑΑΔΕ"
        '
        'OutputMemo
        '
        Me.OutputMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutputMemo.Location = New System.Drawing.Point(0, 3)
        Me.OutputMemo.Name = "OutputMemo"
        Me.OutputMemo.Size = New System.Drawing.Size(494, 243)
        Me.OutputMemo.TabIndex = 565
        '
        'SigningForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 314)
        Me.Controls.Add(Me.MainTabControl)
        Me.IconOptions.Image = ImageResources.GetBitmap610()
        Me.KeyPreview = True
        Me.Name = "SigningForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Παράμετροι Επιλογής Πελάτη"
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExternalIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QrCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UidEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        Me.DetailsTab.PerformLayout()
        CType(Me.QrUrlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutputTab.ResumeLayout(False)
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UidEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UidLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MarkEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MarkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AuthCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AuthCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExternalIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExternalIdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QrCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QrCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents QrCodeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExternalFetchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenQrCodeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UidFetchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowPanelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OutputTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OutputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents HiddenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenUrlButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QrUrlLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QrUrlEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QrUrlButton As DevExpress.XtraEditors.SimpleButton
End Class
