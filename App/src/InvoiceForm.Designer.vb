<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class InvoiceForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceForm))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.DetailsGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.BuyerReferenceNewLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BuyerReferenceNewTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProjectReferenceLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.InvoiceNoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InvoiceNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadBuyerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PickBuyerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PaymentMeansLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentMeansComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PurchaseOrderTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PurchaseOrderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServiceProviderTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ServiceProviderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CreditorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenCreditorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CreditorSearchLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.CreditorGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BrowseCreditorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BuyerIdentifierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BuyerIdentifierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.JsonMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.AccountNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentDueDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentDueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ProjectReferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProjectReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountIdentifierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountIdentifierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContractReferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContractReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BuyerReferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BuyerReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentTermsTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentTermsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReservedTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReservedLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TransmissionFailureLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TransmissionFailureLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpLinkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HelpHyperLinkEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        CType(Me.DetailsGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroupControl.SuspendLayout()
        CType(Me.BuyerReferenceNewTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectReferenceLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceNoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentMeansComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PurchaseOrderTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceProviderTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditorSearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditorGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuyerIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JsonMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentDueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentDueDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuyerReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTermsTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReservedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransmissionFailureLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailsGroupControl
        '
        Me.DetailsGroupControl.Controls.Add(Me.BuyerReferenceNewLabel)
        Me.DetailsGroupControl.Controls.Add(Me.BuyerReferenceNewTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.ProjectReferenceLookUpEdit)
        Me.DetailsGroupControl.Controls.Add(Me.InvoiceNoteTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.InvoiceNoteLabel)
        Me.DetailsGroupControl.Controls.Add(Me.LoadBuyerButton)
        Me.DetailsGroupControl.Controls.Add(Me.PickBuyerButton)
        Me.DetailsGroupControl.Controls.Add(Me.PaymentMeansLabel)
        Me.DetailsGroupControl.Controls.Add(Me.PaymentMeansComboBoxEdit)
        Me.DetailsGroupControl.Controls.Add(Me.PurchaseOrderTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.PurchaseOrderLabel)
        Me.DetailsGroupControl.Controls.Add(Me.ServiceProviderTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.ServiceProviderLabel)
        Me.DetailsGroupControl.Controls.Add(Me.CreditorLabel)
        Me.DetailsGroupControl.Controls.Add(Me.OpenCreditorButton)
        Me.DetailsGroupControl.Controls.Add(Me.CreditorSearchLookUpEdit)
        Me.DetailsGroupControl.Controls.Add(Me.BrowseCreditorButton)
        Me.DetailsGroupControl.Controls.Add(Me.BuyerIdentifierTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.BuyerIdentifierLabel)
        Me.DetailsGroupControl.Controls.Add(Me.JsonMemoEdit)
        Me.DetailsGroupControl.Controls.Add(Me.AccountNameTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.AccountNameLabel)
        Me.DetailsGroupControl.Controls.Add(Me.PaymentDueDateLabel)
        Me.DetailsGroupControl.Controls.Add(Me.PaymentDueDateEdit)
        Me.DetailsGroupControl.Controls.Add(Me.ProjectReferenceTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.ProjectReferenceLabel)
        Me.DetailsGroupControl.Controls.Add(Me.AccountIdentifierTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.AccountIdentifierLabel)
        Me.DetailsGroupControl.Controls.Add(Me.ContractReferenceTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.ContractReferenceLabel)
        Me.DetailsGroupControl.Controls.Add(Me.BuyerReferenceTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.BuyerReferenceLabel)
        Me.DetailsGroupControl.Controls.Add(Me.PaymentTermsTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.PaymentTermsLabel)
        Me.DetailsGroupControl.Controls.Add(Me.ReservedTextEdit)
        Me.DetailsGroupControl.Controls.Add(Me.ReservedLabel)
        Me.DetailsGroupControl.Location = New System.Drawing.Point(3, 12)
        Me.DetailsGroupControl.Name = CallerVerifier.GetString2(-1144102805)
        Me.DetailsGroupControl.Size = New System.Drawing.Size(515, 393)
        Me.DetailsGroupControl.TabIndex = 0
        Me.DetailsGroupControl.Text = CallerVerifier.GetString2(-1144206873)
        '
        'BuyerReferenceNewLabel
        '
        Me.BuyerReferenceNewLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BuyerReferenceNewLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BuyerReferenceNewLabel.Appearance.Options.UseFont = True
        Me.BuyerReferenceNewLabel.Appearance.Options.UseForeColor = True
        Me.BuyerReferenceNewLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BuyerReferenceNewLabel.Location = New System.Drawing.Point(5, 133)
        Me.BuyerReferenceNewLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.BuyerReferenceNewLabel.Size = New System.Drawing.Size(142, 13)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BuyerReferenceNewLabel.SuperTip = SuperToolTip1
        Me.BuyerReferenceNewLabel.TabIndex = 642
        Me.BuyerReferenceNewLabel.Text = CallerVerifier.GetString2(-1142575514)
        '
        'BuyerReferenceNewTextEdit
        '
        Me.BuyerReferenceNewTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuyerReferenceNewTextEdit.Location = New System.Drawing.Point(167, 130)
        Me.BuyerReferenceNewTextEdit.Name = CallerVerifier.GetString2(-1142575581)
        Me.BuyerReferenceNewTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BuyerReferenceNewTextEdit.Size = New System.Drawing.Size(342, 20)
        Me.BuyerReferenceNewTextEdit.TabIndex = 9
        '
        'ProjectReferenceLookUpEdit
        '
        Me.ProjectReferenceLookUpEdit.Location = New System.Drawing.Point(131, 156)
        Me.ProjectReferenceLookUpEdit.Name = CallerVerifier.GetString2(-1142575601)
        Me.ProjectReferenceLookUpEdit.Properties.Appearance.BackColor = System.Drawing.Color.Moccasin
        Me.ProjectReferenceLookUpEdit.Properties.Appearance.Options.UseBackColor = True
        Me.ProjectReferenceLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProjectReferenceLookUpEdit.Properties.NullText = String.Empty
        Me.ProjectReferenceLookUpEdit.Size = New System.Drawing.Size(179, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ProjectReferenceLookUpEdit.SuperTip = SuperToolTip2
        Me.ProjectReferenceLookUpEdit.TabIndex = 640
        '
        'InvoiceNoteTextEdit
        '
        Me.InvoiceNoteTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InvoiceNoteTextEdit.Location = New System.Drawing.Point(133, 364)
        Me.InvoiceNoteTextEdit.Name = CallerVerifier.GetString2(-1142575585)
        Me.InvoiceNoteTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.InvoiceNoteTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.InvoiceNoteTextEdit.TabIndex = 638
        '
        'InvoiceNoteLabel
        '
        Me.InvoiceNoteLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.InvoiceNoteLabel.Appearance.Options.UseForeColor = True
        Me.InvoiceNoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InvoiceNoteLabel.Location = New System.Drawing.Point(7, 364)
        Me.InvoiceNoteLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.InvoiceNoteLabel.Size = New System.Drawing.Size(94, 13)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem3.Text = CallerVerifier.GetString2(-1142575123)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.InvoiceNoteLabel.SuperTip = SuperToolTip3
        Me.InvoiceNoteLabel.TabIndex = 639
        Me.InvoiceNoteLabel.Text = CallerVerifier.GetString2(-1142575152)
        '
        'LoadBuyerButton
        '
        Me.LoadBuyerButton.ImageOptions.Image = ImageResources.GetBitmap41()
        Me.LoadBuyerButton.Location = New System.Drawing.Point(105, 79)
        Me.LoadBuyerButton.Name = CallerVerifier.GetString2(-1142575217)
        Me.LoadBuyerButton.Size = New System.Drawing.Size(23, 20)
        Me.LoadBuyerButton.TabIndex = 637
        Me.LoadBuyerButton.TabStop = False
        Me.LoadBuyerButton.ToolTip = CallerVerifier.GetString2(-1142575252)
        '
        'PickBuyerButton
        '
        Me.PickBuyerButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142575313)), System.Drawing.Image)
        Me.PickBuyerButton.Location = New System.Drawing.Point(105, 105)
        Me.PickBuyerButton.Name = CallerVerifier.GetString2(-1142575332)
        Me.PickBuyerButton.Size = New System.Drawing.Size(23, 20)
        Me.PickBuyerButton.TabIndex = 636
        Me.PickBuyerButton.TabStop = False
        Me.PickBuyerButton.ToolTip = CallerVerifier.GetString2(-1142574852)
        '
        'PaymentMeansLabel
        '
        Me.PaymentMeansLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.PaymentMeansLabel.Appearance.Options.UseForeColor = True
        Me.PaymentMeansLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PaymentMeansLabel.Location = New System.Drawing.Point(5, 315)
        Me.PaymentMeansLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.PaymentMeansLabel.Size = New System.Drawing.Size(126, 13)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.PaymentMeansLabel.SuperTip = SuperToolTip4
        Me.PaymentMeansLabel.TabIndex = 635
        Me.PaymentMeansLabel.Text = CallerVerifier.GetString2(-1143524290)
        '
        'PaymentMeansComboBoxEdit
        '
        Me.PaymentMeansComboBoxEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PaymentMeansComboBoxEdit.Location = New System.Drawing.Point(133, 312)
        Me.PaymentMeansComboBoxEdit.Name = CallerVerifier.GetString2(-1143523871)
        Me.PaymentMeansComboBoxEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PaymentMeansComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentMeansComboBoxEdit.Properties.MaxLength = 50
        Me.PaymentMeansComboBoxEdit.Size = New System.Drawing.Size(89, 20)
        Me.PaymentMeansComboBoxEdit.TabIndex = 634
        '
        'PurchaseOrderTextEdit
        '
        Me.PurchaseOrderTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PurchaseOrderTextEdit.Location = New System.Drawing.Point(131, 208)
        Me.PurchaseOrderTextEdit.Name = CallerVerifier.GetString2(-1142574919)
        Me.PurchaseOrderTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PurchaseOrderTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.PurchaseOrderTextEdit.TabIndex = 12
        '
        'PurchaseOrderLabel
        '
        Me.PurchaseOrderLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PurchaseOrderLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.PurchaseOrderLabel.Appearance.Options.UseFont = True
        Me.PurchaseOrderLabel.Appearance.Options.UseForeColor = True
        Me.PurchaseOrderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PurchaseOrderLabel.Location = New System.Drawing.Point(5, 208)
        Me.PurchaseOrderLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.PurchaseOrderLabel.Size = New System.Drawing.Size(73, 13)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem5.Text = CallerVerifier.GetString2(-1142574972)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.PurchaseOrderLabel.SuperTip = SuperToolTip5
        Me.PurchaseOrderLabel.TabIndex = 633
        Me.PurchaseOrderLabel.Text = CallerVerifier.GetString2(-1142574661)
        '
        'ServiceProviderTextEdit
        '
        Me.ServiceProviderTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServiceProviderTextEdit.Location = New System.Drawing.Point(132, 286)
        Me.ServiceProviderTextEdit.Name = CallerVerifier.GetString2(-1142574694)
        Me.ServiceProviderTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ServiceProviderTextEdit.Size = New System.Drawing.Size(131, 20)
        Me.ServiceProviderTextEdit.TabIndex = 628
        '
        'ServiceProviderLabel
        '
        Me.ServiceProviderLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ServiceProviderLabel.Appearance.Options.UseForeColor = True
        Me.ServiceProviderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ServiceProviderLabel.Location = New System.Drawing.Point(6, 286)
        Me.ServiceProviderLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.ServiceProviderLabel.Size = New System.Drawing.Size(85, 13)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ServiceProviderLabel.SuperTip = SuperToolTip6
        Me.ServiceProviderLabel.TabIndex = 629
        Me.ServiceProviderLabel.Text = CallerVerifier.GetString2(-1142574726)
        '
        'CreditorLabel
        '
        Me.CreditorLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.CreditorLabel.Appearance.Options.UseForeColor = True
        Me.CreditorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CreditorLabel.Location = New System.Drawing.Point(6, 341)
        Me.CreditorLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.CreditorLabel.Size = New System.Drawing.Size(108, 13)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem7.Text = CallerVerifier.GetString2(-1142574765)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CreditorLabel.SuperTip = SuperToolTip7
        Me.CreditorLabel.TabIndex = 625
        Me.CreditorLabel.Text = CallerVerifier.GetString2(-1143805697)
        '
        'OpenCreditorButton
        '
        Me.OpenCreditorButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143592379)), System.Drawing.Image)
        Me.OpenCreditorButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenCreditorButton.Location = New System.Drawing.Point(470, 338)
        Me.OpenCreditorButton.Name = CallerVerifier.GetString2(-1143592388)
        Me.OpenCreditorButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenCreditorButton.TabIndex = 624
        Me.OpenCreditorButton.TabStop = False
        Me.OpenCreditorButton.Text = CallerVerifier.GetString2(-1144215817)
        '
        'CreditorSearchLookUpEdit
        '
        Me.CreditorSearchLookUpEdit.Location = New System.Drawing.Point(133, 338)
        Me.CreditorSearchLookUpEdit.Name = CallerVerifier.GetString2(-1142574546)
        Me.CreditorSearchLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CreditorSearchLookUpEdit.Properties.NullText = String.Empty
        Me.CreditorSearchLookUpEdit.Properties.PopupView = Me.CreditorGridView
        Me.CreditorSearchLookUpEdit.Properties.ValidateOnEnterKey = True
        Me.CreditorSearchLookUpEdit.Size = New System.Drawing.Size(306, 20)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.Text = resources.GetString(CallerVerifier.GetString2(-1144336464))
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.CreditorSearchLookUpEdit.SuperTip = SuperToolTip8
        Me.CreditorSearchLookUpEdit.TabIndex = 622
        '
        'CreditorGridView
        '
        Me.CreditorGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.CreditorGridView.Name = CallerVerifier.GetString2(-1144215582)
        Me.CreditorGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CreditorGridView.OptionsView.ShowGroupPanel = False
        '
        'BrowseCreditorButton
        '
        Me.BrowseCreditorButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144464925)), System.Drawing.Image)
        Me.BrowseCreditorButton.Location = New System.Drawing.Point(440, 338)
        Me.BrowseCreditorButton.Name = CallerVerifier.GetString2(-1144216822)
        Me.BrowseCreditorButton.Size = New System.Drawing.Size(26, 20)
        Me.BrowseCreditorButton.TabIndex = 623
        Me.BrowseCreditorButton.TabStop = False
        Me.BrowseCreditorButton.ToolTip = CallerVerifier.GetString2(-1144216815)
        '
        'BuyerIdentifierTextEdit
        '
        Me.BuyerIdentifierTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuyerIdentifierTextEdit.Location = New System.Drawing.Point(131, 105)
        Me.BuyerIdentifierTextEdit.Name = CallerVerifier.GetString2(-1142125277)
        Me.BuyerIdentifierTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BuyerIdentifierTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.BuyerIdentifierTextEdit.TabIndex = 8
        '
        'BuyerIdentifierLabel
        '
        Me.BuyerIdentifierLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BuyerIdentifierLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BuyerIdentifierLabel.Appearance.Options.UseFont = True
        Me.BuyerIdentifierLabel.Appearance.Options.UseForeColor = True
        Me.BuyerIdentifierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BuyerIdentifierLabel.Location = New System.Drawing.Point(5, 105)
        Me.BuyerIdentifierLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.BuyerIdentifierLabel.Size = New System.Drawing.Size(90, 13)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144326359))
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.BuyerIdentifierLabel.SuperTip = SuperToolTip9
        Me.BuyerIdentifierLabel.TabIndex = 621
        Me.BuyerIdentifierLabel.Text = CallerVerifier.GetString2(-1142125454)
        '
        'JsonMemoEdit
        '
        Me.JsonMemoEdit.Location = New System.Drawing.Point(432, 28)
        Me.JsonMemoEdit.Name = CallerVerifier.GetString2(-1144106641)
        Me.JsonMemoEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.JsonMemoEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JsonMemoEdit.Properties.Appearance.Options.UseBackColor = True
        Me.JsonMemoEdit.Size = New System.Drawing.Size(77, 19)
        Me.JsonMemoEdit.TabIndex = 619
        Me.JsonMemoEdit.Visible = False
        '
        'AccountNameTextEdit
        '
        Me.AccountNameTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AccountNameTextEdit.Location = New System.Drawing.Point(132, 260)
        Me.AccountNameTextEdit.Name = CallerVerifier.GetString2(-1142574543)
        Me.AccountNameTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AccountNameTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.AccountNameTextEdit.TabIndex = 15
        '
        'AccountNameLabel
        '
        Me.AccountNameLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.AccountNameLabel.Appearance.Options.UseForeColor = True
        Me.AccountNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.AccountNameLabel.Location = New System.Drawing.Point(6, 260)
        Me.AccountNameLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.AccountNameLabel.Size = New System.Drawing.Size(52, 13)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem10.Text = CallerVerifier.GetString2(-1142574585)
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.AccountNameLabel.SuperTip = SuperToolTip10
        Me.AccountNameLabel.TabIndex = 579
        Me.AccountNameLabel.Text = CallerVerifier.GetString2(-1142574198)
        '
        'PaymentDueDateLabel
        '
        Me.PaymentDueDateLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.PaymentDueDateLabel.Appearance.Options.UseForeColor = True
        Me.PaymentDueDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PaymentDueDateLabel.Location = New System.Drawing.Point(5, 30)
        Me.PaymentDueDateLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.PaymentDueDateLabel.Size = New System.Drawing.Size(107, 13)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem11.Text = resources.GetString(CallerVerifier.GetString2(-1144231428))
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.PaymentDueDateLabel.SuperTip = SuperToolTip11
        Me.PaymentDueDateLabel.TabIndex = 578
        Me.PaymentDueDateLabel.Text = CallerVerifier.GetString2(-1142574185)
        '
        'PaymentDueDateEdit
        '
        Me.PaymentDueDateEdit.EditValue = Nothing
        Me.PaymentDueDateEdit.Location = New System.Drawing.Point(132, 27)
        Me.PaymentDueDateEdit.Name = CallerVerifier.GetString2(-1142574270)
        Me.PaymentDueDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PaymentDueDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentDueDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PaymentDueDateEdit.Properties.ShowWeekNumbers = True
        Me.PaymentDueDateEdit.Size = New System.Drawing.Size(90, 20)
        Me.PaymentDueDateEdit.TabIndex = 3
        Me.PaymentDueDateEdit.TabStop = False
        '
        'ProjectReferenceTextEdit
        '
        Me.ProjectReferenceTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProjectReferenceTextEdit.Location = New System.Drawing.Point(318, 156)
        Me.ProjectReferenceTextEdit.Name = CallerVerifier.GetString2(-1142574251)
        Me.ProjectReferenceTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProjectReferenceTextEdit.Size = New System.Drawing.Size(193, 20)
        Me.ProjectReferenceTextEdit.TabIndex = 10
        '
        'ProjectReferenceLabel
        '
        Me.ProjectReferenceLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProjectReferenceLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ProjectReferenceLabel.Appearance.Options.UseFont = True
        Me.ProjectReferenceLabel.Appearance.Options.UseForeColor = True
        Me.ProjectReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProjectReferenceLabel.Location = New System.Drawing.Point(5, 156)
        Me.ProjectReferenceLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.ProjectReferenceLabel.Size = New System.Drawing.Size(89, 13)
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem12.Text = resources.GetString(CallerVerifier.GetString2(-1144060682))
        ToolTipItem13.Text = resources.GetString(CallerVerifier.GetString2(-1144673353))
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip12.Items.Add(ToolTipItem13)
        Me.ProjectReferenceLabel.SuperTip = SuperToolTip12
        Me.ProjectReferenceLabel.TabIndex = 575
        Me.ProjectReferenceLabel.Text = CallerVerifier.GetString2(-1142574274)
        '
        'AccountIdentifierTextEdit
        '
        Me.AccountIdentifierTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AccountIdentifierTextEdit.Location = New System.Drawing.Point(132, 234)
        Me.AccountIdentifierTextEdit.Name = CallerVerifier.GetString2(-1142574313)
        Me.AccountIdentifierTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AccountIdentifierTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.AccountIdentifierTextEdit.TabIndex = 13
        '
        'AccountIdentifierLabel
        '
        Me.AccountIdentifierLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.AccountIdentifierLabel.Appearance.Options.UseForeColor = True
        Me.AccountIdentifierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.AccountIdentifierLabel.Location = New System.Drawing.Point(6, 237)
        Me.AccountIdentifierLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.AccountIdentifierLabel.Size = New System.Drawing.Size(71, 13)
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem14.Text = CallerVerifier.GetString2(-1142574585)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem14)
        Me.AccountIdentifierLabel.SuperTip = SuperToolTip13
        Me.AccountIdentifierLabel.TabIndex = 14
        Me.AccountIdentifierLabel.Text = CallerVerifier.GetString2(-1142573825)
        '
        'ContractReferenceTextEdit
        '
        Me.ContractReferenceTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContractReferenceTextEdit.Location = New System.Drawing.Point(131, 182)
        Me.ContractReferenceTextEdit.Name = CallerVerifier.GetString2(-1142573858)
        Me.ContractReferenceTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ContractReferenceTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.ContractReferenceTextEdit.TabIndex = 11
        '
        'ContractReferenceLabel
        '
        Me.ContractReferenceLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ContractReferenceLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ContractReferenceLabel.Appearance.Options.UseFont = True
        Me.ContractReferenceLabel.Appearance.Options.UseForeColor = True
        Me.ContractReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ContractReferenceLabel.Location = New System.Drawing.Point(5, 182)
        Me.ContractReferenceLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.ContractReferenceLabel.Size = New System.Drawing.Size(79, 13)
        ToolTipTitleItem14.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem15.Text = resources.GetString(CallerVerifier.GetString2(-1144905083))
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem15)
        Me.ContractReferenceLabel.SuperTip = SuperToolTip14
        Me.ContractReferenceLabel.TabIndex = 12
        Me.ContractReferenceLabel.Text = CallerVerifier.GetString2(-1142573914)
        '
        'BuyerReferenceTextEdit
        '
        Me.BuyerReferenceTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuyerReferenceTextEdit.Location = New System.Drawing.Point(131, 79)
        Me.BuyerReferenceTextEdit.Name = CallerVerifier.GetString2(-1142125224)
        Me.BuyerReferenceTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BuyerReferenceTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.BuyerReferenceTextEdit.TabIndex = 7
        '
        'BuyerReferenceLabel
        '
        Me.BuyerReferenceLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BuyerReferenceLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BuyerReferenceLabel.Appearance.Options.UseFont = True
        Me.BuyerReferenceLabel.Appearance.Options.UseForeColor = True
        Me.BuyerReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BuyerReferenceLabel.Location = New System.Drawing.Point(5, 79)
        Me.BuyerReferenceLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.BuyerReferenceLabel.Size = New System.Drawing.Size(93, 13)
        ToolTipTitleItem15.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem16.Text = resources.GetString(CallerVerifier.GetString2(-1144683174))
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem16)
        Me.BuyerReferenceLabel.SuperTip = SuperToolTip15
        Me.BuyerReferenceLabel.TabIndex = 10
        Me.BuyerReferenceLabel.Text = CallerVerifier.GetString2(-1142125170)
        '
        'PaymentTermsTextEdit
        '
        Me.PaymentTermsTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PaymentTermsTextEdit.Location = New System.Drawing.Point(132, 53)
        Me.PaymentTermsTextEdit.Name = CallerVerifier.GetString2(-1142573947)
        Me.PaymentTermsTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PaymentTermsTextEdit.Size = New System.Drawing.Size(379, 20)
        Me.PaymentTermsTextEdit.TabIndex = 5
        '
        'PaymentTermsLabel
        '
        Me.PaymentTermsLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.PaymentTermsLabel.Appearance.Options.UseForeColor = True
        Me.PaymentTermsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PaymentTermsLabel.Location = New System.Drawing.Point(5, 53)
        Me.PaymentTermsLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.PaymentTermsLabel.Size = New System.Drawing.Size(75, 13)
        ToolTipTitleItem16.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem17.Text = CallerVerifier.GetString2(-1142573974)
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem17)
        Me.PaymentTermsLabel.SuperTip = SuperToolTip16
        Me.PaymentTermsLabel.TabIndex = 8
        Me.PaymentTermsLabel.Text = CallerVerifier.GetString2(-1142573789)
        '
        'ReservedTextEdit
        '
        Me.ReservedTextEdit.Location = New System.Drawing.Point(367, 27)
        Me.ReservedTextEdit.Name = CallerVerifier.GetString2(-1142573822)
        Me.ReservedTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReservedTextEdit.Properties.MaxLength = 50
        Me.ReservedTextEdit.Size = New System.Drawing.Size(38, 20)
        Me.ReservedTextEdit.TabIndex = 1
        Me.ReservedTextEdit.Visible = False
        '
        'ReservedLabel
        '
        Me.ReservedLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReservedLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ReservedLabel.Appearance.Options.UseFont = True
        Me.ReservedLabel.Appearance.Options.UseForeColor = True
        Me.ReservedLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReservedLabel.Location = New System.Drawing.Point(290, 30)
        Me.ReservedLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.ReservedLabel.Size = New System.Drawing.Size(71, 13)
        ToolTipTitleItem17.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem18.Text = CallerVerifier.GetString2(-1142573804)
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem18)
        Me.ReservedLabel.SuperTip = SuperToolTip17
        Me.ReservedLabel.TabIndex = 6
        Me.ReservedLabel.Text = CallerVerifier.GetString2(-1142573116)
        Me.ReservedLabel.Visible = False
        '
        'TransmissionFailureLabel
        '
        Me.TransmissionFailureLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TransmissionFailureLabel.Appearance.Options.UseForeColor = True
        Me.TransmissionFailureLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TransmissionFailureLabel.Location = New System.Drawing.Point(8, 411)
        Me.TransmissionFailureLabel.Name = CallerVerifier.GetString2(-1144234946)
        Me.TransmissionFailureLabel.Size = New System.Drawing.Size(103, 13)
        Me.TransmissionFailureLabel.TabIndex = 627
        Me.TransmissionFailureLabel.Text = CallerVerifier.GetString2(-1144468700)
        '
        'TransmissionFailureLookUpEdit
        '
        Me.TransmissionFailureLookUpEdit.Location = New System.Drawing.Point(136, 411)
        Me.TransmissionFailureLookUpEdit.Name = CallerVerifier.GetString2(-1142573125)
        Me.TransmissionFailureLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TransmissionFailureLookUpEdit.Properties.NullText = String.Empty
        Me.TransmissionFailureLookUpEdit.Size = New System.Drawing.Size(152, 20)
        ToolTipTitleItem18.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = CallerVerifier.GetString2(-1144898562)
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem19)
        Me.TransmissionFailureLookUpEdit.SuperTip = SuperToolTip18
        Me.TransmissionFailureLookUpEdit.TabIndex = 626
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.SaveButton.Location = New System.Drawing.Point(357, 411)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.SaveButton.Size = New System.Drawing.Size(162, 35)
        ToolTipTitleItem19.Text = CallerVerifier.GetString2(-1144025067)
        ToolTipItem20.Text = CallerVerifier.GetString2(-1144169909)
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem20)
        Me.SaveButton.SuperTip = SuperToolTip19
        Me.SaveButton.TabIndex = 617
        Me.SaveButton.Text = CallerVerifier.GetString2(-1144025067)
        '
        'HelpLinkLabel
        '
        Me.HelpLinkLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HelpLinkLabel.Location = New System.Drawing.Point(11, 461)
        Me.HelpLinkLabel.Name = CallerVerifier.GetString2(-1144233989)
        Me.HelpLinkLabel.Size = New System.Drawing.Size(72, 13)
        Me.HelpLinkLabel.TabIndex = 629
        Me.HelpLinkLabel.Text = CallerVerifier.GetString2(-1142125277)
        '
        'HelpHyperLinkEdit
        '
        Me.HelpHyperLinkEdit.EditValue = CallerVerifier.GetString2(-1142573177)
        Me.HelpHyperLinkEdit.Location = New System.Drawing.Point(101, 458)
        Me.HelpHyperLinkEdit.Name = CallerVerifier.GetString2(-1144206054)
        Me.HelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.HelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HelpHyperLinkEdit.Properties.ReadOnly = True
        Me.HelpHyperLinkEdit.Size = New System.Drawing.Size(420, 20)
        Me.HelpHyperLinkEdit.TabIndex = 628
        '
        'InvoiceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 485)
        Me.Controls.Add(Me.HelpLinkLabel)
        Me.Controls.Add(Me.HelpHyperLinkEdit)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.DetailsGroupControl)
        Me.Controls.Add(Me.TransmissionFailureLookUpEdit)
        Me.Controls.Add(Me.TransmissionFailureLabel)
        Me.IconOptions.Image = ImageResources.GetBitmap610()
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142626454)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144206873)
        CType(Me.DetailsGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroupControl.ResumeLayout(False)
        Me.DetailsGroupControl.PerformLayout()
        CType(Me.BuyerReferenceNewTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectReferenceLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceNoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentMeansComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PurchaseOrderTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceProviderTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditorSearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditorGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuyerIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JsonMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentDueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentDueDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuyerReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTermsTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReservedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransmissionFailureLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DetailsGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PaymentTermsTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentTermsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReservedTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReservedLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountIdentifierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountIdentifierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractReferenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BuyerReferenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BuyerReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectReferenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProjectReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents JsonMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PaymentDueDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentDueDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents AccountNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BuyerIdentifierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BuyerIdentifierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenCreditorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CreditorSearchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents CreditorGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BrowseCreditorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TransmissionFailureLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TransmissionFailureLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ServiceProviderTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServiceProviderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PurchaseOrderTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PurchaseOrderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentMeansLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentMeansComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents HelpLinkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HelpHyperLinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents PickBuyerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadBuyerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InvoiceNoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectReferenceLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BuyerReferenceNewLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BuyerReferenceNewTextEdit As DevExpress.XtraEditors.TextEdit
End Class
