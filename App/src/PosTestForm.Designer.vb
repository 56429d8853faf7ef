<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PosTestForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PosTestForm))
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
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SampleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OutputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SendPostButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadTextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerTimeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RestPostButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TransactionDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SalesReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UploadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EskapSendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ParseResponseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SubmitJobButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeserializeJobButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckStatusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadTerminalsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VerifyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HistoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExcelExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveXmlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SpareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WebRequestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClientGetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BootstrapButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SampleButton
        '
        Me.SampleButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SampleButton.Appearance.Options.UseFont = True
        Me.SampleButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SampleButton.Location = New System.Drawing.Point(12, 65)
        Me.SampleButton.Name = "SampleButton"
        Me.SampleButton.Size = New System.Drawing.Size(202, 22)
        ToolTipTitleItem1.Text = "Info"
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SampleButton.SuperTip = SuperToolTip1
        Me.SampleButton.TabIndex = 566
        Me.SampleButton.Text = "Try POST"
        '
        'ResultsButton
        '
        Me.ResultsButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ResultsButton.Appearance.Options.UseFont = True
        Me.ResultsButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ResultsButton.Location = New System.Drawing.Point(12, 226)
        Me.ResultsButton.Name = "ResultsButton"
        Me.ResultsButton.Size = New System.Drawing.Size(202, 35)
        ToolTipTitleItem2.Text = "Info"
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ResultsButton.SuperTip = SuperToolTip2
        Me.ResultsButton.TabIndex = 567
        Me.ResultsButton.Text = "ById"
        '
        'ClearButton
        '
        Me.ClearButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ClearButton.Location = New System.Drawing.Point(12, 185)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(202, 35)
        ToolTipTitleItem3.Text = "Info"
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ClearButton.SuperTip = SuperToolTip3
        Me.ClearButton.TabIndex = 568
        Me.ClearButton.Text = "Get"
        '
        'OutputMemo
        '
        Me.OutputMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutputMemo.Location = New System.Drawing.Point(250, 46)
        Me.OutputMemo.Name = "OutputMemo"
        Me.OutputMemo.Size = New System.Drawing.Size(368, 291)
        Me.OutputMemo.TabIndex = 569
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(250, 27)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(48, 13)
        Me.TitleLabel.TabIndex = 571
        Me.TitleLabel.Text = "Response"
        '
        'SendPostButton
        '
        Me.SendPostButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SendPostButton.Appearance.Options.UseFont = True
        Me.SendPostButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SendPostButton.Location = New System.Drawing.Point(252, 343)
        Me.SendPostButton.Name = "SendPostButton"
        Me.SendPostButton.Size = New System.Drawing.Size(109, 35)
        ToolTipTitleItem4.Text = "Info"
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.SendPostButton.SuperTip = SuperToolTip4
        Me.SendPostButton.TabIndex = 572
        Me.SendPostButton.Text = "Other Method"
        '
        'CodeTextEdit
        '
        Me.CodeTextEdit.Location = New System.Drawing.Point(12, 162)
        Me.CodeTextEdit.Name = "CodeTextEdit"
        Me.CodeTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeTextEdit.Properties.MaxLength = 50
        Me.CodeTextEdit.Size = New System.Drawing.Size(189, 20)
        Me.CodeTextEdit.TabIndex = 573
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HintLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.HintLabel.Appearance.Options.UseFont = True
        Me.HintLabel.Appearance.Options.UseForeColor = True
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(12, 143)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(28, 13)
        ToolTipTitleItem5.Text = "Info"
        ToolTipItem5.Text = "Token Value"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.HintLabel.SuperTip = SuperToolTip5
        Me.HintLabel.TabIndex = 574
        Me.HintLabel.Text = "Token"
        '
        'LoadTextButton
        '
        Me.LoadTextButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LoadTextButton.Appearance.Options.UseFont = True
        Me.LoadTextButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.LoadTextButton.Location = New System.Drawing.Point(12, 37)
        Me.LoadTextButton.Name = "LoadTextButton"
        Me.LoadTextButton.Size = New System.Drawing.Size(202, 22)
        ToolTipTitleItem6.Text = "Info"
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.LoadTextButton.SuperTip = SuperToolTip6
        Me.LoadTextButton.TabIndex = 575
        Me.LoadTextButton.Text = "Parse All"
        '
        'ServerTimeButton
        '
        Me.ServerTimeButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ServerTimeButton.Appearance.Options.UseFont = True
        Me.ServerTimeButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ServerTimeButton.Location = New System.Drawing.Point(367, 343)
        Me.ServerTimeButton.Name = "ServerTimeButton"
        Me.ServerTimeButton.Size = New System.Drawing.Size(104, 35)
        ToolTipTitleItem7.Text = "Info"
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ServerTimeButton.SuperTip = SuperToolTip7
        Me.ServerTimeButton.TabIndex = 576
        Me.ServerTimeButton.Text = "Other Method"
        '
        'RestPostButton
        '
        Me.RestPostButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RestPostButton.Appearance.Options.UseFont = True
        Me.RestPostButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.RestPostButton.Location = New System.Drawing.Point(12, 267)
        Me.RestPostButton.Name = "RestPostButton"
        Me.RestPostButton.Size = New System.Drawing.Size(202, 35)
        ToolTipTitleItem8.Text = "Info"
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.RestPostButton.SuperTip = SuperToolTip8
        Me.RestPostButton.TabIndex = 577
        Me.RestPostButton.Text = "Xml SFS"
        '
        'TransactionDetailButton
        '
        Me.TransactionDetailButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TransactionDetailButton.Appearance.Options.UseFont = True
        Me.TransactionDetailButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.TransactionDetailButton.Location = New System.Drawing.Point(12, 308)
        Me.TransactionDetailButton.Name = "TransactionDetailButton"
        Me.TransactionDetailButton.Size = New System.Drawing.Size(202, 35)
        ToolTipTitleItem9.Text = "Info"
        ToolTipItem9.Text = resources.GetString("ToolTipItem9.Text")
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.TransactionDetailButton.SuperTip = SuperToolTip9
        Me.TransactionDetailButton.TabIndex = 578
        Me.TransactionDetailButton.Text = "Purchase"
        '
        'SalesReportButton
        '
        Me.SalesReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SalesReportButton.Appearance.Options.UseFont = True
        Me.SalesReportButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SalesReportButton.Location = New System.Drawing.Point(12, 349)
        Me.SalesReportButton.Name = "SalesReportButton"
        Me.SalesReportButton.Size = New System.Drawing.Size(202, 35)
        ToolTipTitleItem10.Text = "Info"
        ToolTipItem10.Text = resources.GetString("ToolTipItem10.Text")
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.SalesReportButton.SuperTip = SuperToolTip10
        Me.SalesReportButton.TabIndex = 579
        Me.SalesReportButton.Text = "GetAllTransactions"
        '
        'UploadButton
        '
        Me.UploadButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.UploadButton.Appearance.Options.UseFont = True
        Me.UploadButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.UploadButton.Location = New System.Drawing.Point(402, 384)
        Me.UploadButton.Name = "UploadButton"
        Me.UploadButton.Size = New System.Drawing.Size(148, 35)
        ToolTipTitleItem11.Text = "Info"
        ToolTipItem11.Text = resources.GetString("ToolTipItem11.Text")
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.UploadButton.SuperTip = SuperToolTip11
        Me.UploadButton.TabIndex = 581
        Me.UploadButton.Text = "Purchase Sent"
        '
        'EskapSendButton
        '
        Me.EskapSendButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EskapSendButton.Appearance.Options.UseFont = True
        Me.EskapSendButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.EskapSendButton.Location = New System.Drawing.Point(252, 385)
        Me.EskapSendButton.Name = "EskapSendButton"
        Me.EskapSendButton.Size = New System.Drawing.Size(144, 35)
        ToolTipTitleItem12.Text = "Info"
        ToolTipItem12.Text = resources.GetString("ToolTipItem12.Text")
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.EskapSendButton.SuperTip = SuperToolTip12
        Me.EskapSendButton.TabIndex = 580
        Me.EskapSendButton.Text = "Authentification"
        '
        'ParseResponseButton
        '
        Me.ParseResponseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ParseResponseButton.Appearance.Options.UseFont = True
        Me.ParseResponseButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ParseResponseButton.Location = New System.Drawing.Point(477, 343)
        Me.ParseResponseButton.Name = "ParseResponseButton"
        Me.ParseResponseButton.Size = New System.Drawing.Size(104, 35)
        ToolTipTitleItem13.Text = "Info"
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.ParseResponseButton.SuperTip = SuperToolTip13
        Me.ParseResponseButton.TabIndex = 582
        Me.ParseResponseButton.Text = "Device List"
        '
        'SubmitJobButton
        '
        Me.SubmitJobButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SubmitJobButton.Appearance.Options.UseFont = True
        Me.SubmitJobButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SubmitJobButton.Location = New System.Drawing.Point(625, 47)
        Me.SubmitJobButton.Name = "SubmitJobButton"
        Me.SubmitJobButton.Size = New System.Drawing.Size(208, 35)
        ToolTipTitleItem14.Text = "Info"
        ToolTipItem14.Text = resources.GetString("ToolTipItem14.Text")
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.SubmitJobButton.SuperTip = SuperToolTip14
        Me.SubmitJobButton.TabIndex = 583
        Me.SubmitJobButton.Text = "Config Device"
        '
        'DeserializeJobButton
        '
        Me.DeserializeJobButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DeserializeJobButton.Appearance.Options.UseFont = True
        Me.DeserializeJobButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.DeserializeJobButton.Location = New System.Drawing.Point(625, 88)
        Me.DeserializeJobButton.Name = "DeserializeJobButton"
        Me.DeserializeJobButton.Size = New System.Drawing.Size(208, 35)
        ToolTipTitleItem15.Text = "Info"
        ToolTipItem15.Text = resources.GetString("ToolTipItem15.Text")
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.DeserializeJobButton.SuperTip = SuperToolTip15
        Me.DeserializeJobButton.TabIndex = 584
        Me.DeserializeJobButton.Text = "Get_Events_Types"
        '
        'CheckStatusButton
        '
        Me.CheckStatusButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckStatusButton.Appearance.Options.UseFont = True
        Me.CheckStatusButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.CheckStatusButton.Location = New System.Drawing.Point(625, 132)
        Me.CheckStatusButton.Name = "CheckStatusButton"
        Me.CheckStatusButton.Size = New System.Drawing.Size(208, 35)
        ToolTipTitleItem16.Text = "Info"
        ToolTipItem16.Text = resources.GetString("ToolTipItem16.Text")
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.CheckStatusButton.SuperTip = SuperToolTip16
        Me.CheckStatusButton.TabIndex = 585
        Me.CheckStatusButton.Text = "Check_Status"
        '
        'LoadTerminalsButton
        '
        Me.LoadTerminalsButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LoadTerminalsButton.Appearance.Options.UseFont = True
        Me.LoadTerminalsButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.LoadTerminalsButton.Location = New System.Drawing.Point(12, 93)
        Me.LoadTerminalsButton.Name = "LoadTerminalsButton"
        Me.LoadTerminalsButton.Size = New System.Drawing.Size(189, 35)
        ToolTipTitleItem17.Text = "Info"
        ToolTipItem17.Text = resources.GetString("ToolTipItem17.Text")
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.LoadTerminalsButton.SuperTip = SuperToolTip17
        Me.LoadTerminalsButton.TabIndex = 586
        Me.LoadTerminalsButton.Text = "ById"
        '
        'VerifyButton
        '
        Me.VerifyButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.VerifyButton.Appearance.Options.UseFont = True
        Me.VerifyButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.VerifyButton.Location = New System.Drawing.Point(587, 343)
        Me.VerifyButton.Name = "VerifyButton"
        Me.VerifyButton.Size = New System.Drawing.Size(104, 35)
        ToolTipTitleItem18.Text = "Info"
        ToolTipItem18.Text = resources.GetString("ToolTipItem18.Text")
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.VerifyButton.SuperTip = SuperToolTip18
        Me.VerifyButton.TabIndex = 587
        Me.VerifyButton.Text = "Print Receipt"
        '
        'HistoryButton
        '
        Me.HistoryButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HistoryButton.Appearance.Options.UseFont = True
        Me.HistoryButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.HistoryButton.Location = New System.Drawing.Point(12, 390)
        Me.HistoryButton.Name = "HistoryButton"
        Me.HistoryButton.Size = New System.Drawing.Size(202, 35)
        ToolTipTitleItem19.Text = "Info"
        ToolTipItem19.Text = resources.GetString("ToolTipItem19.Text")
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.HistoryButton.SuperTip = SuperToolTip19
        Me.HistoryButton.TabIndex = 588
        Me.HistoryButton.Text = "Get Transactions"
        '
        'ExcelExportButton
        '
        Me.ExcelExportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExcelExportButton.Appearance.Options.UseFont = True
        Me.ExcelExportButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ExcelExportButton.Location = New System.Drawing.Point(625, 173)
        Me.ExcelExportButton.Name = "ExcelExportButton"
        Me.ExcelExportButton.Size = New System.Drawing.Size(104, 35)
        ToolTipTitleItem20.Text = "Info"
        ToolTipItem20.Text = resources.GetString("ToolTipItem20.Text")
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.ExcelExportButton.SuperTip = SuperToolTip20
        Me.ExcelExportButton.TabIndex = 589
        Me.ExcelExportButton.Text = "Validation"
        '
        'SaveXmlButton
        '
        Me.SaveXmlButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveXmlButton.Appearance.Options.UseFont = True
        Me.SaveXmlButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SaveXmlButton.Location = New System.Drawing.Point(625, 214)
        Me.SaveXmlButton.Name = "SaveXmlButton"
        Me.SaveXmlButton.Size = New System.Drawing.Size(104, 35)
        ToolTipTitleItem21.Text = "Info"
        ToolTipItem21.Text = resources.GetString("ToolTipItem21.Text")
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.SaveXmlButton.SuperTip = SuperToolTip21
        Me.SaveXmlButton.TabIndex = 590
        Me.SaveXmlButton.Text = "Shipping Cust"
        '
        'SpareButton
        '
        Me.SpareButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SpareButton.Appearance.Options.UseFont = True
        Me.SpareButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SpareButton.Location = New System.Drawing.Point(625, 255)
        Me.SpareButton.Name = "SpareButton"
        Me.SpareButton.Size = New System.Drawing.Size(104, 35)
        ToolTipTitleItem22.Text = "Info"
        ToolTipItem22.Text = resources.GetString("ToolTipItem22.Text")
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.SpareButton.SuperTip = SuperToolTip22
        Me.SpareButton.TabIndex = 591
        Me.SpareButton.Text = "Get Base64"
        '
        'WebRequestButton
        '
        Me.WebRequestButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.WebRequestButton.Appearance.Options.UseFont = True
        Me.WebRequestButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.WebRequestButton.Location = New System.Drawing.Point(715, 296)
        Me.WebRequestButton.Name = "WebRequestButton"
        Me.WebRequestButton.Size = New System.Drawing.Size(136, 35)
        ToolTipTitleItem23.Text = "Info"
        ToolTipItem23.Text = resources.GetString("ToolTipItem23.Text")
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.WebRequestButton.SuperTip = SuperToolTip23
        Me.WebRequestButton.TabIndex = 592
        Me.WebRequestButton.Text = "ById"
        '
        'ClientGetButton
        '
        Me.ClientGetButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ClientGetButton.Appearance.Options.UseFont = True
        Me.ClientGetButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ClientGetButton.Location = New System.Drawing.Point(715, 337)
        Me.ClientGetButton.Name = "ClientGetButton"
        Me.ClientGetButton.Size = New System.Drawing.Size(136, 35)
        ToolTipTitleItem24.Text = "Info"
        ToolTipItem24.Text = resources.GetString("ToolTipItem24.Text")
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.ClientGetButton.SuperTip = SuperToolTip24
        Me.ClientGetButton.TabIndex = 593
        Me.ClientGetButton.Text = "ById"
        '
        'BootstrapButton
        '
        Me.BootstrapButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BootstrapButton.Appearance.Options.UseFont = True
        Me.BootstrapButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.BootstrapButton.Location = New System.Drawing.Point(678, 385)
        Me.BootstrapButton.Name = "BootstrapButton"
        Me.BootstrapButton.Size = New System.Drawing.Size(143, 35)
        ToolTipTitleItem25.Text = "Info"
        ToolTipItem25.Text = resources.GetString("ToolTipItem25.Text")
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        Me.BootstrapButton.SuperTip = SuperToolTip25
        Me.BootstrapButton.TabIndex = 594
        Me.BootstrapButton.Text = "Gerçek Db"
        '
        'ProgressButton
        '
        Me.ProgressButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ProgressButton.Appearance.Options.UseFont = True
        Me.ProgressButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ProgressButton.Location = New System.Drawing.Point(252, 444)
        Me.ProgressButton.Name = "ProgressButton"
        Me.ProgressButton.Size = New System.Drawing.Size(76, 35)
        ToolTipTitleItem26.Text = "Info"
        ToolTipItem26.Text = resources.GetString("ToolTipItem26.Text")
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.ProgressButton.SuperTip = SuperToolTip26
        Me.ProgressButton.TabIndex = 595
        Me.ProgressButton.Text = "Send SMS"
        '
        'PosTestForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 491)
        Me.Controls.Add(Me.ProgressButton)
        Me.Controls.Add(Me.BootstrapButton)
        Me.Controls.Add(Me.ClientGetButton)
        Me.Controls.Add(Me.WebRequestButton)
        Me.Controls.Add(Me.SpareButton)
        Me.Controls.Add(Me.SaveXmlButton)
        Me.Controls.Add(Me.ExcelExportButton)
        Me.Controls.Add(Me.HistoryButton)
        Me.Controls.Add(Me.VerifyButton)
        Me.Controls.Add(Me.LoadTerminalsButton)
        Me.Controls.Add(Me.CheckStatusButton)
        Me.Controls.Add(Me.DeserializeJobButton)
        Me.Controls.Add(Me.SubmitJobButton)
        Me.Controls.Add(Me.ParseResponseButton)
        Me.Controls.Add(Me.UploadButton)
        Me.Controls.Add(Me.EskapSendButton)
        Me.Controls.Add(Me.SalesReportButton)
        Me.Controls.Add(Me.TransactionDetailButton)
        Me.Controls.Add(Me.RestPostButton)
        Me.Controls.Add(Me.ServerTimeButton)
        Me.Controls.Add(Me.LoadTextButton)
        Me.Controls.Add(Me.CodeTextEdit)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.SendPostButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.OutputMemo)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.ResultsButton)
        Me.Controls.Add(Me.SampleButton)
        Me.Name = "PosTestForm"
        Me.Text = "PGSQL"
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SampleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SendPostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoadTextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerTimeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RestPostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TransactionDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SalesReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UploadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EskapSendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ParseResponseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SubmitJobButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeserializeJobButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckStatusButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadTerminalsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VerifyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HistoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExcelExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveXmlButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WebRequestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClientGetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BootstrapButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressButton As DevExpress.XtraEditors.SimpleButton
End Class
