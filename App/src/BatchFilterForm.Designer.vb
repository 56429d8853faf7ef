Partial NotInheritable Class BatchFilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchFilterForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ContentPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ProductLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActionButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.ActionButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox2 = New DevExpress.XtraEditors.GroupControl()
        Me.ActionButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoLabel8 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoLabel9 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton28 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton29 = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoLabel10 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoLabel11 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit4 = New DevExpress.XtraEditors.DateEdit()
        Me.ItemCombo3 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.InfoLabel7 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ActionButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemCombo2 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.InfoLabel4 = New DevExpress.XtraEditors.LabelControl()
        Me.ItemCombo1 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.InfoLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.InfoLabel5 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoLabel6 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.ActionButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1 = New DevExpress.XtraEditors.GroupControl()
        Me.ActionButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoLabel12 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ContentPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemCombo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemCombo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemCombo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ContentPanel.Controls.Add(Me.InfoLabel12)
        Me.ContentPanel.Controls.Add(Me.ActionButton30)
        Me.ContentPanel.Controls.Add(Me.OptionCheck3)
        Me.ContentPanel.Controls.Add(Me.ActionButton22)
        Me.ContentPanel.Controls.Add(Me.ActionButton19)
        Me.ContentPanel.Controls.Add(Me.ActionButton21)
        Me.ContentPanel.Controls.Add(Me.ActionButton20)
        Me.ContentPanel.Controls.Add(Me.GroupBox2)
        Me.ContentPanel.Controls.Add(Me.InfoLabel5)
        Me.ContentPanel.Controls.Add(Me.ActionButton5)
        Me.ContentPanel.Controls.Add(Me.InfoLabel6)
        Me.ContentPanel.Controls.Add(Me.ActionButton7)
        Me.ContentPanel.Controls.Add(Me.ActionButton8)
        Me.ContentPanel.Controls.Add(Me.ActionButton4)
        Me.ContentPanel.Controls.Add(Me.ActionButton9)
        Me.ContentPanel.Controls.Add(Me.ActionButton2)
        Me.ContentPanel.Controls.Add(Me.ActionButton3)
        Me.ContentPanel.Controls.Add(Me.InfoLabel1)
        Me.ContentPanel.Controls.Add(Me.InfoLabel2)
        Me.ContentPanel.Controls.Add(Me.DateEdit1)
        Me.ContentPanel.Controls.Add(Me.DateEdit2)
        Me.ContentPanel.Location = New System.Drawing.Point(3, 2)
        Me.ContentPanel.Name = "PanelControl1"
        Me.ContentPanel.Size = New System.Drawing.Size(522, 561)
        Me.ContentPanel.TabIndex = 6
        '
        'ProductLookup
        '
        Me.ProductLookup.Location = New System.Drawing.Point(531, 477)
        Me.ProductLookup.Name = "LookUpEdit7"
        Me.ProductLookup.Properties.BestFitRowCount = 100
        Me.ProductLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductLookup.Properties.DropDownRows = 10
        Me.ProductLookup.Properties.NullText = ""
        Me.ProductLookup.Properties.ValidateOnEnterKey = True
        Me.ProductLookup.Size = New System.Drawing.Size(244, 20)
        Me.ProductLookup.TabIndex = 553
        Me.ProductLookup.Visible = False
        '
        'ActionButton30
        '
        Me.ActionButton30.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton30.Appearance.Options.UseFont = True
        Me.ActionButton30.Appearance.Options.UseTextOptions = True
        Me.ActionButton30.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton30.ImageOptions.Image = ImageResources.GetBitmap1154()
        Me.ActionButton30.Location = New System.Drawing.Point(4, 501)
        Me.ActionButton30.Name = "ValiderCQ"
        Me.ActionButton30.Size = New System.Drawing.Size(244, 59)
        ToolTipTitleItem1.Text = "Valider"
        ToolTipItem1.Text = "Valider EDI en :"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ActionButton30.SuperTip = SuperToolTip1
        Me.ActionButton30.TabIndex = 598
        Me.ActionButton30.Text = "Exporter EDI en excel"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(531, 458)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(85, 13)
        Me.TitleLabel.TabIndex = 597
        Me.TitleLabel.Text = "nom et prénom"
        Me.TitleLabel.Visible = False
        '
        'OptionCheck3
        '
        Me.OptionCheck3.EditValue = True
        Me.OptionCheck3.Location = New System.Drawing.Point(9, 334)
        Me.OptionCheck3.Name = "CheckEdit2"
        Me.OptionCheck3.Properties.Caption = "ajout soute "
        Me.OptionCheck3.Size = New System.Drawing.Size(151, 20)
        ToolTipTitleItem2.Text = "Valider"
        ToolTipItem2.Text = "Valider S.O de destination"
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.OptionCheck3.SuperTip = SuperToolTip2
        Me.OptionCheck3.TabIndex = 595
        '
        'ActionButton22
        '
        Me.ActionButton22.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton22.Appearance.Options.UseFont = True
        Me.ActionButton22.Appearance.Options.UseTextOptions = True
        Me.ActionButton22.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton22.ImageOptions.Image = ImageResources.GetBitmap95()
        Me.ActionButton22.Location = New System.Drawing.Point(4, 430)
        Me.ActionButton22.Name = "ValidEdi"
        Me.ActionButton22.Size = New System.Drawing.Size(244, 65)
        ToolTipTitleItem3.Text = "Valider"
        ToolTipItem4.Text = "Valider EDI en :"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.ActionButton22.SuperTip = SuperToolTip3
        Me.ActionButton22.TabIndex = 12
        Me.ActionButton22.Text = "Valider EDI"
        '
        'ActionButton19
        '
        Me.ActionButton19.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton19.Appearance.Options.UseFont = True
        Me.ActionButton19.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton19.ImageOptions.Image = ImageResources.GetBitmap0202()
        Me.ActionButton19.Location = New System.Drawing.Point(5, 360)
        Me.ActionButton19.Name = "AdddestContSup"
        Me.ActionButton19.Size = New System.Drawing.Size(243, 64)
        ToolTipTitleItem4.Text = "Valider"
        ToolTipItem5.Text = "Valider Destination"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.ActionButton19.SuperTip = SuperToolTip4
        Me.ActionButton19.TabIndex = 594
        Me.ActionButton19.Text = "Supprimer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Destination"
        '
        'ActionButton21
        '
        Me.ActionButton21.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton21.Appearance.Options.UseFont = True
        Me.ActionButton21.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton21.ImageOptions.Image = ImageResources.GetBitmap1184()
        Me.ActionButton21.Location = New System.Drawing.Point(5, 268)
        Me.ActionButton21.Name = "AddDestContinue"
        Me.ActionButton21.Size = New System.Drawing.Size(243, 64)
        ToolTipTitleItem5.Text = "Valider"
        ToolTipItem6.Text = "Valider Destination"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.ActionButton21.SuperTip = SuperToolTip5
        Me.ActionButton21.TabIndex = 593
        Me.ActionButton21.Text = "Valider" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Destination"
        '
        'ActionButton20
        '
        Me.ActionButton20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton20.Appearance.Options.UseFont = True
        Me.ActionButton20.ImageOptions.Image = ImageResources.GetBitmap593()
        Me.ActionButton20.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton20.Location = New System.Drawing.Point(204, 116)
        Me.ActionButton20.Name = "GroupControl3"
        Me.ActionButton20.Size = New System.Drawing.Size(32, 30)
        Me.ActionButton20.TabIndex = 592
        Me.ActionButton20.TabStop = False
        Me.ActionButton20.ToolTip = "Choisir out"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ActionButton23)
        Me.GroupBox2.Controls.Add(Me.InfoLabel8)
        Me.GroupBox2.Controls.Add(Me.InfoLabel9)
        Me.GroupBox2.Controls.Add(Me.ActionButton24)
        Me.GroupBox2.Controls.Add(Me.ActionButton25)
        Me.GroupBox2.Controls.Add(Me.ActionButton26)
        Me.GroupBox2.Controls.Add(Me.ActionButton27)
        Me.GroupBox2.Controls.Add(Me.ActionButton28)
        Me.GroupBox2.Controls.Add(Me.ActionButton29)
        Me.GroupBox2.Controls.Add(Me.InfoLabel10)
        Me.GroupBox2.Controls.Add(Me.InfoLabel11)
        Me.GroupBox2.Controls.Add(Me.DateEdit3)
        Me.GroupBox2.Controls.Add(Me.DateEdit4)
        Me.GroupBox2.Controls.Add(Me.ItemCombo3)
        Me.GroupBox2.Controls.Add(Me.InfoLabel7)
        Me.GroupBox2.Controls.Add(Me.ActionButton18)
        Me.GroupBox2.Controls.Add(Me.OptionCheck1)
        Me.GroupBox2.Controls.Add(Me.OptionCheck2)
        Me.GroupBox2.Controls.Add(Me.ActionButton17)
        Me.GroupBox2.Controls.Add(Me.ItemCombo2)
        Me.GroupBox2.Controls.Add(Me.InfoLabel4)
        Me.GroupBox2.Controls.Add(Me.ItemCombo1)
        Me.GroupBox2.Controls.Add(Me.InfoLabel3)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Location = New System.Drawing.Point(254, 5)
        Me.GroupBox2.Name = "GroupControl2"
        Me.GroupBox2.Size = New System.Drawing.Size(263, 517)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.Text = ""
        '
        'ActionButton23
        '
        Me.ActionButton23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton23.Appearance.Options.UseFont = True
        Me.ActionButton23.ImageOptions.Image = ImageResources.GetBitmap593()
        Me.ActionButton23.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton23.Location = New System.Drawing.Point(212, 111)
        Me.ActionButton23.Name = "ActionButton23"
        Me.ActionButton23.Size = New System.Drawing.Size(32, 30)
        Me.ActionButton23.TabIndex = 605
        Me.ActionButton23.TabStop = False
        Me.ActionButton23.ToolTip = "Choisir out"
        '
        'InfoLabel8
        '
        Me.InfoLabel8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.InfoLabel8.Appearance.Options.UseFont = True
        Me.InfoLabel8.Appearance.Options.UseForeColor = True
        Me.InfoLabel8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel8.Location = New System.Drawing.Point(13, 122)
        Me.InfoLabel8.Name = "ValiderF"
        Me.InfoLabel8.Size = New System.Drawing.Size(47, 16)
        Me.InfoLabel8.TabIndex = 604
        Me.InfoLabel8.Text = "Requis*"
        '
        'InfoLabel9
        '
        Me.InfoLabel9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.InfoLabel9.Appearance.Options.UseFont = True
        Me.InfoLabel9.Appearance.Options.UseForeColor = True
        Me.InfoLabel9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel9.Location = New System.Drawing.Point(13, 46)
        Me.InfoLabel9.Name = "Label9"
        Me.InfoLabel9.Size = New System.Drawing.Size(47, 16)
        Me.InfoLabel9.TabIndex = 603
        Me.InfoLabel9.Text = "Requis*"
        '
        'ActionButton24
        '
        Me.ActionButton24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton24.Appearance.Options.UseFont = True
        Me.ActionButton24.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.ActionButton24.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton24.Location = New System.Drawing.Point(153, 107)
        Me.ActionButton24.Name = "Label3"
        Me.ActionButton24.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton24.TabIndex = 602
        Me.ActionButton24.TabStop = False
        '
        'ActionButton25
        '
        Me.ActionButton25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton25.Appearance.Options.UseFont = True
        Me.ActionButton25.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.ActionButton25.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton25.Location = New System.Drawing.Point(104, 107)
        Me.ActionButton25.Name = "Button_Envoie_Preview"
        Me.ActionButton25.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton25.TabIndex = 601
        Me.ActionButton25.TabStop = False
        '
        'ActionButton26
        '
        Me.ActionButton26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton26.Appearance.Options.UseFont = True
        Me.ActionButton26.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.ActionButton26.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton26.Location = New System.Drawing.Point(153, 28)
        Me.ActionButton26.Name = "pdfEnvoieCilent"
        Me.ActionButton26.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton26.TabIndex = 600
        Me.ActionButton26.TabStop = False
        '
        'ActionButton27
        '
        Me.ActionButton27.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton27.Appearance.Options.UseFont = True
        Me.ActionButton27.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.ActionButton27.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton27.Location = New System.Drawing.Point(104, 28)
        Me.ActionButton27.Name = "ImporPDFenvoie"
        Me.ActionButton27.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton27.TabIndex = 599
        Me.ActionButton27.TabStop = False
        '
        'ActionButton28
        '
        Me.ActionButton28.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton28.Appearance.Options.UseFont = True
        Me.ActionButton28.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.ActionButton28.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton28.Location = New System.Drawing.Point(202, 143)
        Me.ActionButton28.Name = "ImporPDF"
        Me.ActionButton28.Size = New System.Drawing.Size(53, 44)
        Me.ActionButton28.TabIndex = 598
        Me.ActionButton28.TabStop = False
        '
        'ActionButton29
        '
        Me.ActionButton29.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton29.Appearance.Options.UseFont = True
        Me.ActionButton29.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.ActionButton29.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton29.Location = New System.Drawing.Point(202, 65)
        Me.ActionButton29.Name = "ExportPDFenvoie"
        Me.ActionButton29.Size = New System.Drawing.Size(53, 44)
        Me.ActionButton29.TabIndex = 597
        Me.ActionButton29.TabStop = False
        '
        'InfoLabel10
        '
        Me.InfoLabel10.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel10.Appearance.Options.UseFont = True
        Me.InfoLabel10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel10.Location = New System.Drawing.Point(14, 152)
        Me.InfoLabel10.Name = "ExportPDF"
        Me.InfoLabel10.Size = New System.Drawing.Size(36, 23)
        Me.InfoLabel10.TabIndex = 596
        Me.InfoLabel10.Text = "PDF :"
        '
        'InfoLabel11
        '
        Me.InfoLabel11.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel11.Appearance.Options.UseFont = True
        Me.InfoLabel11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel11.Location = New System.Drawing.Point(16, 72)
        Me.InfoLabel11.Name = "Label8"
        Me.InfoLabel11.Size = New System.Drawing.Size(32, 23)
        Me.InfoLabel11.TabIndex = 594
        Me.InfoLabel11.Text = "PDF :"
        '
        'DateEdit3
        '
        Me.DateEdit3.EditValue = Nothing
        Me.DateEdit3.Location = New System.Drawing.Point(55, 69)
        Me.DateEdit3.Name = "Label7"
        Me.DateEdit3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateEdit3.Properties.Appearance.Options.UseFont = True
        Me.DateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit3.Properties.Mask.BeepOnError = True
        Me.DateEdit3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit3.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DateEdit3.Size = New System.Drawing.Size(141, 32)
        Me.DateEdit3.TabIndex = 593
        '
        'DateEdit4
        '
        Me.DateEdit4.EditValue = Nothing
        Me.DateEdit4.Location = New System.Drawing.Point(55, 147)
        Me.DateEdit4.Name = "Label6"
        Me.DateEdit4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateEdit4.Properties.Appearance.Options.UseFont = True
        Me.DateEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit4.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit4.Properties.Mask.BeepOnError = True
        Me.DateEdit4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit4.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DateEdit4.Size = New System.Drawing.Size(141, 32)
        Me.DateEdit4.TabIndex = 595
        '
        'ItemCombo3
        '
        Me.ItemCombo3.Location = New System.Drawing.Point(17, 255)
        Me.ItemCombo3.Name = "DeleteImages"
        Me.ItemCombo3.Properties.AllowMultiSelect = True
        Me.ItemCombo3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemCombo3.Properties.DropDownRows = 9
        Me.ItemCombo3.Properties.SelectAllItemCaption = "SELECT_ALL_DEST"
        Me.ItemCombo3.Size = New System.Drawing.Size(185, 20)
        Me.ItemCombo3.TabIndex = 562
        '
        'InfoLabel7
        '
        Me.InfoLabel7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel7.Location = New System.Drawing.Point(22, 236)
        Me.InfoLabel7.Name = "ProductCategoryLabel"
        Me.InfoLabel7.Size = New System.Drawing.Size(40, 13)
        Me.InfoLabel7.TabIndex = 563
        Me.InfoLabel7.Text = "Actions"
        '
        'ActionButton18
        '
        Me.ActionButton18.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton18.Appearance.Options.UseFont = True
        Me.ActionButton18.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton18.ImageOptions.Image = ImageResources.GetBitmap094()
        Me.ActionButton18.Location = New System.Drawing.Point(13, 425)
        Me.ActionButton18.Name = "SimpleButton3"
        Me.ActionButton18.Size = New System.Drawing.Size(242, 56)
        Me.ActionButton18.TabIndex = 146
        Me.ActionButton18.Text = "Terminer"
        '
        'OptionCheck1
        '
        Me.OptionCheck1.EditValue = True
        Me.OptionCheck1.Location = New System.Drawing.Point(125, 329)
        Me.OptionCheck1.Name = "UserConnect"
        Me.OptionCheck1.Properties.Caption = "User connecté?"
        Me.OptionCheck1.Size = New System.Drawing.Size(61, 20)
        ToolTipTitleItem6.Text = "Valider"
        ToolTipItem7.Text = "Envié mon nom et prénom dans l'objet du mail."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem7)
        Me.OptionCheck1.SuperTip = SuperToolTip6
        Me.OptionCheck1.TabIndex = 561
        '
        'OptionCheck2
        '
        Me.OptionCheck2.EditValue = True
        Me.OptionCheck2.Location = New System.Drawing.Point(17, 329)
        Me.OptionCheck2.Name = "Signee"
        Me.OptionCheck2.Properties.Caption = "Signature ?"
        Me.OptionCheck2.Size = New System.Drawing.Size(75, 20)
        ToolTipTitleItem7.Text = "Valider"
        ToolTipItem8.Text = "Envié la signature Norvalia."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem8)
        Me.OptionCheck2.SuperTip = SuperToolTip7
        Me.OptionCheck2.TabIndex = 560
        '
        'ActionButton17
        '
        Me.ActionButton17.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton17.Appearance.Options.UseFont = True
        Me.ActionButton17.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton17.ImageOptions.Image = ImageResources.LoadBitmap100()
        Me.ActionButton17.Location = New System.Drawing.Point(13, 355)
        Me.ActionButton17.Name = "SimpleButton2"
        Me.ActionButton17.Size = New System.Drawing.Size(242, 64)
        Me.ActionButton17.TabIndex = 123
        Me.ActionButton17.Text = "Annuler"
        '
        'ItemCombo2
        '
        Me.ItemCombo2.Location = New System.Drawing.Point(17, 300)
        Me.ItemCombo2.Name = "InputContCombo2"
        Me.ItemCombo2.Properties.AllowMultiSelect = True
        Me.ItemCombo2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemCombo2.Properties.DropDownRows = 9
        Me.ItemCombo2.Properties.SelectAllItemCaption = "SELECT_ALL_DEST"
        Me.ItemCombo2.Size = New System.Drawing.Size(185, 20)
        Me.ItemCombo2.TabIndex = 144
        '
        'InfoLabel4
        '
        Me.InfoLabel4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel4.Location = New System.Drawing.Point(22, 281)
        Me.InfoLabel4.Name = "LabelControl5_inputcont"
        Me.InfoLabel4.Size = New System.Drawing.Size(75, 13)
        Me.InfoLabel4.TabIndex = 145
        Me.InfoLabel4.Text = ""
        '
        'ItemCombo1
        '
        Me.ItemCombo1.Location = New System.Drawing.Point(17, 214)
        Me.ItemCombo1.Name = "ContinentComboBox"
        Me.ItemCombo1.Properties.AllowMultiSelect = True
        Me.ItemCombo1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemCombo1.Properties.DropDownRows = 9
        Me.ItemCombo1.Properties.SelectAllItemCaption = "SELECT_ALL_DEST"
        Me.ItemCombo1.Size = New System.Drawing.Size(185, 20)
        Me.ItemCombo1.TabIndex = 142
        '
        'InfoLabel3
        '
        Me.InfoLabel3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel3.Location = New System.Drawing.Point(22, 195)
        Me.InfoLabel3.Name = "IdLabel"
        Me.InfoLabel3.Size = New System.Drawing.Size(42, 13)
        Me.InfoLabel3.TabIndex = 143
        Me.InfoLabel3.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 487)
        Me.ProgressBar1.Name = "ProgressBarControl1"
        Me.ProgressBar1.Properties.ShowTitle = True
        Me.ProgressBar1.Properties.Step = 1
        Me.ProgressBar1.Size = New System.Drawing.Size(242, 25)
        Me.ProgressBar1.TabIndex = 116
        '
        'InfoLabel5
        '
        Me.InfoLabel5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.InfoLabel5.Appearance.Options.UseFont = True
        Me.InfoLabel5.Appearance.Options.UseForeColor = True
        Me.InfoLabel5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel5.Location = New System.Drawing.Point(5, 127)
        Me.InfoLabel5.Name = "LabelInfo"
        Me.InfoLabel5.Size = New System.Drawing.Size(47, 16)
        Me.InfoLabel5.TabIndex = 591
        Me.InfoLabel5.Text = "Requis*"
        '
        'ActionButton5
        '
        Me.ActionButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton5.Appearance.Options.UseFont = True
        Me.ActionButton5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton5.ImageOptions.Image = ImageResources.GetBitmap17()
        Me.ActionButton5.Location = New System.Drawing.Point(5, 198)
        Me.ActionButton5.Name = "ActiveCB"
        Me.ActionButton5.Size = New System.Drawing.Size(243, 64)
        Me.ActionButton5.TabIndex = 122
        Me.ActionButton5.Text = ""
        '
        'InfoLabel6
        '
        Me.InfoLabel6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.InfoLabel6.Appearance.Options.UseFont = True
        Me.InfoLabel6.Appearance.Options.UseForeColor = True
        Me.InfoLabel6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel6.Location = New System.Drawing.Point(5, 51)
        Me.InfoLabel6.Name = "LabelData"
        Me.InfoLabel6.Size = New System.Drawing.Size(47, 16)
        Me.InfoLabel6.TabIndex = 590
        Me.InfoLabel6.Text = "Requis*"
        '
        'ActionButton7
        '
        Me.ActionButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton7.Appearance.Options.UseFont = True
        Me.ActionButton7.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.ActionButton7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton7.Location = New System.Drawing.Point(145, 112)
        Me.ActionButton7.Name = "ActionButton7"
        Me.ActionButton7.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton7.TabIndex = 121
        Me.ActionButton7.TabStop = False
        '
        'ActionButton8
        '
        Me.ActionButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton8.Appearance.Options.UseFont = True
        Me.ActionButton8.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.ActionButton8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton8.Location = New System.Drawing.Point(96, 112)
        Me.ActionButton8.Name = "AutoReponse"
        Me.ActionButton8.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton8.TabIndex = 120
        Me.ActionButton8.TabStop = False
        '
        'ActionButton4
        '
        Me.ActionButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton4.Appearance.Options.UseFont = True
        Me.ActionButton4.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.ActionButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton4.Location = New System.Drawing.Point(145, 33)
        Me.ActionButton4.Name = "DateEdit_commercial2"
        Me.ActionButton4.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton4.TabIndex = 119
        Me.ActionButton4.TabStop = False
        '
        'ActionButton9
        '
        Me.ActionButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton9.Appearance.Options.UseFont = True
        Me.ActionButton9.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.ActionButton9.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton9.Location = New System.Drawing.Point(96, 33)
        Me.ActionButton9.Name = "ContinentLabel1_1"
        Me.ActionButton9.Size = New System.Drawing.Size(43, 34)
        Me.ActionButton9.TabIndex = 118
        Me.ActionButton9.TabStop = False
        '
        'ActionButton2
        '
        Me.ActionButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton2.Appearance.Options.UseFont = True
        Me.ActionButton2.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.ActionButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton2.Location = New System.Drawing.Point(194, 148)
        Me.ActionButton2.Name = "Validation"
        Me.ActionButton2.Size = New System.Drawing.Size(53, 44)
        Me.ActionButton2.TabIndex = 117
        Me.ActionButton2.TabStop = False
        '
        'ActionButton3
        '
        Me.ActionButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActionButton3.Appearance.Options.UseFont = True
        Me.ActionButton3.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.ActionButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton3.Location = New System.Drawing.Point(194, 70)
        Me.ActionButton3.Name = "NameValide"
        Me.ActionButton3.Size = New System.Drawing.Size(53, 44)
        Me.ActionButton3.TabIndex = 116
        Me.ActionButton3.TabStop = False
        '
        'InfoLabel1
        '
        Me.InfoLabel1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel1.Appearance.Options.UseFont = True
        Me.InfoLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel1.Location = New System.Drawing.Point(6, 157)
        Me.InfoLabel1.Name = "AddCategory"
        Me.InfoLabel1.Size = New System.Drawing.Size(36, 23)
        Me.InfoLabel1.TabIndex = 115
        Me.InfoLabel1.Text = "PDF :"
        '
        'InfoLabel2
        '
        Me.InfoLabel2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel2.Appearance.Options.UseFont = True
        Me.InfoLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel2.Location = New System.Drawing.Point(8, 77)
        Me.InfoLabel2.Name = "EnableCheck"
        Me.InfoLabel2.Size = New System.Drawing.Size(32, 23)
        Me.InfoLabel2.TabIndex = 111
        Me.InfoLabel2.Text = "PDF :"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(47, 74)
        Me.DateEdit1.Name = "TextEdit5"
        Me.DateEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateEdit1.Properties.Appearance.Options.UseFont = True
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Properties.Mask.BeepOnError = True
        Me.DateEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DateEdit1.Size = New System.Drawing.Size(141, 32)
        Me.DateEdit1.TabIndex = 110
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(47, 152)
        Me.DateEdit2.Name = "TextEdit6"
        Me.DateEdit2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateEdit2.Properties.Appearance.Options.UseFont = True
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Properties.Mask.BeepOnError = True
        Me.DateEdit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DateEdit2.Size = New System.Drawing.Size(141, 32)
        Me.DateEdit2.TabIndex = 113
        '
        'ActionButton1
        '
        Me.ActionButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton1.Appearance.Options.UseFont = True
        Me.ActionButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton1.ImageOptions.Image = ImageResources.BitmapResource005()
        Me.ActionButton1.Location = New System.Drawing.Point(868, 288)
        Me.ActionButton1.Name = "SimpleButton1"
        Me.ActionButton1.Size = New System.Drawing.Size(160, 68)
        Me.ActionButton1.TabIndex = 1
        Me.ActionButton1.Text = "EDI Recueillie"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox1.AppearanceCaption.Options.UseFont = True
        Me.GroupBox1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupBox1.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GroupBox1.Controls.Add(Me.ActionButton16)
        Me.GroupBox1.Controls.Add(Me.ActionButton14)
        Me.GroupBox1.Controls.Add(Me.ActionButton15)
        Me.GroupBox1.Controls.Add(Me.ActionButton11)
        Me.GroupBox1.Controls.Add(Me.ActionButton12)
        Me.GroupBox1.Controls.Add(Me.ActionButton10)
        Me.GroupBox1.Controls.Add(Me.ActionButton13)
        Me.GroupBox1.Controls.Add(Me.ActionButton6)
        Me.GroupBox1.Location = New System.Drawing.Point(531, 2)
        Me.GroupBox1.Name = "GroupControl1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 282)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.Text = "Liste CRM"
        '
        'ActionButton16
        '
        Me.ActionButton16.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton16.Appearance.Options.UseFont = True
        Me.ActionButton16.Appearance.Options.UseTextOptions = True
        Me.ActionButton16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton16.ImageOptions.Image = ImageResources.GetBitmap1075()
        Me.ActionButton16.Location = New System.Drawing.Point(337, 198)
        Me.ActionButton16.Name = "SimpleButton10"
        Me.ActionButton16.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton16.TabIndex = 13
        Me.ActionButton16.Text = "EDI Supprimé"
        '
        'ActionButton14
        '
        Me.ActionButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton14.Appearance.Options.UseFont = True
        Me.ActionButton14.Appearance.Options.UseTextOptions = True
        Me.ActionButton14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton14.ImageOptions.Image = ImageResources.GetBitmap872()
        Me.ActionButton14.Location = New System.Drawing.Point(171, 198)
        Me.ActionButton14.Name = "SimpleButton11"
        Me.ActionButton14.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton14.TabIndex = 12
        Me.ActionButton14.Text = "EDI Modifié"
        '
        'ActionButton15
        '
        Me.ActionButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton15.Appearance.Options.UseFont = True
        Me.ActionButton15.Appearance.Options.UseTextOptions = True
        Me.ActionButton15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton15.ImageOptions.Image = ImageResources.GetBitmap11()
        Me.ActionButton15.Location = New System.Drawing.Point(5, 198)
        Me.ActionButton15.Name = "SimpleButton6"
        Me.ActionButton15.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton15.TabIndex = 11
        Me.ActionButton15.Text = "EDI Enregistrée"
        '
        'ActionButton11
        '
        Me.ActionButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton11.Appearance.Options.UseFont = True
        Me.ActionButton11.Appearance.Options.UseTextOptions = True
        Me.ActionButton11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton11.ImageOptions.Image = ImageResources.GetBitmap1075()
        Me.ActionButton11.Location = New System.Drawing.Point(337, 26)
        Me.ActionButton11.Name = "SimpleButton7"
        Me.ActionButton11.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton11.TabIndex = 10
        Me.ActionButton11.Text = "EDI Terminée"
        '
        'ActionButton12
        '
        Me.ActionButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton12.Appearance.Options.UseFont = True
        Me.ActionButton12.Appearance.Options.UseTextOptions = True
        Me.ActionButton12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton12.ImageOptions.Image = ImageResources.GetBitmap872()
        Me.ActionButton12.Location = New System.Drawing.Point(171, 26)
        Me.ActionButton12.Name = "SimpleButton5"
        Me.ActionButton12.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton12.TabIndex = 9
        Me.ActionButton12.Text = "EDI Non Envoyée"
        '
        'ActionButton10
        '
        Me.ActionButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton10.Appearance.Options.UseFont = True
        Me.ActionButton10.Appearance.Options.UseTextOptions = True
        Me.ActionButton10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton10.ImageOptions.Image = ImageResources.GetBitmap11()
        Me.ActionButton10.Location = New System.Drawing.Point(5, 26)
        Me.ActionButton10.Name = "CodePostalLabel"
        Me.ActionButton10.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton10.TabIndex = 8
        Me.ActionButton10.Text = "EDI validée"
        '
        'ActionButton13
        '
        Me.ActionButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton13.Appearance.Options.UseFont = True
        Me.ActionButton13.Appearance.Options.UseTextOptions = True
        Me.ActionButton13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton13.ImageOptions.Image = ImageResources.GetBitmap872()
        Me.ActionButton13.Location = New System.Drawing.Point(171, 112)
        Me.ActionButton13.Name = "SimpleButton4"
        Me.ActionButton13.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton13.TabIndex = 6
        Me.ActionButton13.Text = "EDI Archivée"
        '
        'ActionButton6
        '
        Me.ActionButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionButton6.Appearance.Options.UseFont = True
        Me.ActionButton6.Appearance.Options.UseTextOptions = True
        Me.ActionButton6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ActionButton6.ImageOptions.Image = ImageResources.GetBitmap11()
        Me.ActionButton6.Location = New System.Drawing.Point(5, 112)
        Me.ActionButton6.Name = "SimpleButton8"
        Me.ActionButton6.Size = New System.Drawing.Size(160, 80)
        Me.ActionButton6.TabIndex = 5
        Me.ActionButton6.Text = "EDI Annulée"
        '
        'InfoLabel12
        '
        Me.InfoLabel12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel12.Location = New System.Drawing.Point(96, 10)
        Me.InfoLabel12.Name = "Label2"
        Me.InfoLabel12.Size = New System.Drawing.Size(100, 13)
        Me.InfoLabel12.TabIndex = 599
        Me.InfoLabel12.Text = "Nouvea pros ajouter"
        Me.InfoLabel12.Visible = False
        '
        'BatchFilterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ActionButton1
        Me.ClientSize = New System.Drawing.Size(1040, 567)
        Me.Controls.Add(Me.ProductLookup)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.ActionButton1)
        Me.IconOptions.Icon = CType(resources.GetObject("BatchFilterForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "BatchFilterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edition"
        CType(Me.ContentPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemCombo3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemCombo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemCombo1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ContentPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ActionButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActionButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActionButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit3 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit4 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ItemCombo3 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents InfoLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActionButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemCombo2 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents InfoLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemCombo1 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents InfoLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents InfoLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ActionButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActionButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel12 As DevExpress.XtraEditors.LabelControl
End Class
