<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceBuyerForm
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
        Dim superToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceBuyerForm))
        Me.BuyerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BuyerIdentifierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BuyerReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BuyerReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BuyerIdentifierEdit = New DevExpress.XtraEditors.TextEdit()
        Me.JsonMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PartyLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PartyLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BuyerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BuyerGroup.SuspendLayout()
        CType(Me.BuyerReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuyerIdentifierEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JsonMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PartyLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BuyerGroup
        '
        Me.BuyerGroup.Controls.Add(Me.BuyerIdentifierLabel)
        Me.BuyerGroup.Controls.Add(Me.BuyerReferenceLabel)
        Me.BuyerGroup.Controls.Add(Me.BrowseButton)
        Me.BuyerGroup.Controls.Add(Me.BuyerReferenceEdit)
        Me.BuyerGroup.Controls.Add(Me.BuyerIdentifierEdit)
        Me.BuyerGroup.Location = New System.Drawing.Point(3, 15)
        Me.BuyerGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BuyerGroup.Name = "GroupControl2"
        Me.BuyerGroup.Size = New System.Drawing.Size(580, 106)
        Me.BuyerGroup.TabIndex = 0
        Me.BuyerGroup.Text = "Στοιχέια Αγοραστή"
        '
        'BuyerIdentifierLabel
        '
        Me.BuyerIdentifierLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BuyerIdentifierLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BuyerIdentifierLabel.Appearance.Options.UseFont = True
        Me.BuyerIdentifierLabel.Appearance.Options.UseForeColor = True
        Me.BuyerIdentifierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BuyerIdentifierLabel.Location = New System.Drawing.Point(6, 68)
        Me.BuyerIdentifierLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BuyerIdentifierLabel.Name = "LabelControl2"
        Me.BuyerIdentifierLabel.Size = New System.Drawing.Size(116, 17)
        ToolTipTitleItem8.Text = "ΠΡΟΣΟΧΗ"
        ToolTipItem8.Text = "Κανονικά προτείνει τον Αριθμό Παραγγελίας.."
        superToolTip8.Items.Add(ToolTipTitleItem8)
        superToolTip8.Items.Add(ToolTipItem8)
        Me.BuyerIdentifierLabel.SuperTip = superToolTip8
        Me.BuyerIdentifierLabel.TabIndex = 639
        Me.BuyerIdentifierLabel.Text = "Αριθμός Παραγγελίας"
        '
        'BuyerReferenceLabel
        '
        Me.BuyerReferenceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BuyerReferenceLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BuyerReferenceLabel.Appearance.Options.UseFont = True
        Me.BuyerReferenceLabel.Appearance.Options.UseForeColor = True
        Me.BuyerReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BuyerReferenceLabel.Location = New System.Drawing.Point(6, 36)
        Me.BuyerReferenceLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BuyerReferenceLabel.Name = "LabelControl3"
        Me.BuyerReferenceLabel.Size = New System.Drawing.Size(121, 17)
        ToolTipTitleItem9.Text = "ΠΡΟΣΟΧΗ"
        ToolTipItem9.Text = "Κανονικά προτείνει τον Αριθμό Συμβάσεως.."
        superToolTip9.Items.Add(ToolTipTitleItem9)
        superToolTip9.Items.Add(ToolTipItem9)
        Me.BuyerReferenceLabel.SuperTip = superToolTip9
        Me.BuyerReferenceLabel.TabIndex = 638
        Me.BuyerReferenceLabel.Text = "Αριθμός Συμβάσεως"
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(118, 62)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BrowseButton.Name = "SimpleButton8"
        Me.BrowseButton.Size = New System.Drawing.Size(27, 25)
        Me.BrowseButton.TabIndex = 637
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.ToolTip = "Προτεινόμενη Εγγραφή"
        '
        'BuyerReferenceEdit
        '
        Me.BuyerReferenceEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuyerReferenceEdit.Location = New System.Drawing.Point(147, 32)
        Me.BuyerReferenceEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BuyerReferenceEdit.Name = "TextEdit2"
        Me.BuyerReferenceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BuyerReferenceEdit.Properties.MaxLength = 50
        Me.BuyerReferenceEdit.Size = New System.Drawing.Size(422, 22)
        Me.BuyerReferenceEdit.TabIndex = 7
        '
        'BuyerIdentifierEdit
        '
        Me.BuyerIdentifierEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuyerIdentifierEdit.Location = New System.Drawing.Point(148, 62)
        Me.BuyerIdentifierEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BuyerIdentifierEdit.Name = "MemoEdit2"
        Me.BuyerIdentifierEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BuyerIdentifierEdit.Properties.MaxLength = 50
        Me.BuyerIdentifierEdit.Size = New System.Drawing.Size(421, 22)
        Me.BuyerIdentifierEdit.TabIndex = 5
        '
        'JsonMemo
        '
        Me.JsonMemo.Location = New System.Drawing.Point(268, 183)
        Me.JsonMemo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.JsonMemo.Name = "SimpleButton5"
        Me.JsonMemo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.JsonMemo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JsonMemo.Properties.Appearance.Options.UseBackColor = True
        Me.JsonMemo.Properties.MaxLength = 50
        Me.JsonMemo.Size = New System.Drawing.Size(98, 23)
        Me.JsonMemo.TabIndex = 619
        Me.JsonMemo.Visible = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PreviewButton.Appearance.Options.UseFont = True
        Me.PreviewButton.ImageOptions.Image = CType(ImageResources.LoadBitmap095(), System.Drawing.Image)
        Me.PreviewButton.Location = New System.Drawing.Point(394, 155)
        Me.PreviewButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PreviewButton.Name = "LabelControl50"
        Me.PreviewButton.Size = New System.Drawing.Size(189, 43)
        Me.PreviewButton.TabIndex = 617
        Me.PreviewButton.Text = "Αποθήκευση"
        '
        'LookupButton
        '
        Me.LookupButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.LookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.LookupButton.Location = New System.Drawing.Point(543, 125)
        Me.LookupButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookupButton.Name = "LabelControl77"
        Me.LookupButton.Size = New System.Drawing.Size(29, 25)
        Me.LookupButton.TabIndex = 622
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = "LabelControl77"
        '
        'PartyLookup
        '
        Me.PartyLookup.Location = New System.Drawing.Point(151, 125)
        Me.PartyLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PartyLookup.Name = "SimpleButton2"
        Me.PartyLookup.Properties.BestFitRowCount = 100
        Me.PartyLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PartyLookup.Properties.DropDownRows = 10
        Me.PartyLookup.Properties.NullText = String.Empty
        Me.PartyLookup.Properties.ValidateOnEnterKey = True
        Me.PartyLookup.Size = New System.Drawing.Size(390, 22)
        Me.PartyLookup.TabIndex = 620
        '
        'PartyLabel
        '
        Me.PartyLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PartyLabel.Appearance.Options.UseFont = True
        Me.PartyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PartyLabel.Location = New System.Drawing.Point(7, 125)
        Me.PartyLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PartyLabel.Name = "btui"
        Me.PartyLabel.Size = New System.Drawing.Size(112, 16)
        Me.PartyLabel.TabIndex = 621
        Me.PartyLabel.Text = "Παρατσουκλάκι"
        '
        'InvoiceBuyerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 219)
        Me.Controls.Add(Me.LookupButton)
        Me.Controls.Add(Me.PartyLookup)
        Me.Controls.Add(Me.PartyLabel)
        Me.Controls.Add(Me.JsonMemo)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.BuyerGroup)
        Me.IconOptions.Image = CType(ImageResources.GetBitmap610(), System.Drawing.Image)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "InvoiceBuyerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Πληροφορίες Αγοραστή (Αριθμός Παραγγελίας, Αριθμός Συμβάσεως)"
        CType(Me.BuyerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BuyerGroup.ResumeLayout(False)
        Me.BuyerGroup.PerformLayout()
        CType(Me.BuyerReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuyerIdentifierEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JsonMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PartyLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BuyerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BuyerIdentifierEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BuyerReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JsonMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BuyerIdentifierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BuyerReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PartyLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PartyLabel As DevExpress.XtraEditors.LabelControl
End Class
