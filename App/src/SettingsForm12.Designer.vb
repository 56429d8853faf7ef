<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SettingsForm12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm12))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.FileGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DeleteResultCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultPathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.JsonEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.SendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TerminalGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EftposEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EftposLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FhmasIpEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FhmasIpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentMeansLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentMeansCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HyperLinkGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HelpLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PosGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FetchApiKeyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApiKeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApiKeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConnectionCheckButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MyDataIdsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MyDataIdsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NewTokenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PaymentTypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QueryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TxnInitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PosTerminalIdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PosTerminalIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TxnInitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentTypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTab = New DevExpress.XtraTab.XtraTabPage()
        Me.JsonTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ResultMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileGroup.SuspendLayout()
        CType(Me.DeleteResultCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JsonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TerminalGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TerminalGroup.SuspendLayout()
        CType(Me.EftposEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FhmasIpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentMeansCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HyperLinkGroup.SuspendLayout()
        CType(Me.HelpLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PosGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PosGroup.SuspendLayout()
        CType(Me.ApiKeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyDataIdsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTokenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxnInitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PosTerminalIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.MainTab.SuspendLayout()
        Me.JsonTab.SuspendLayout()
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileGroup
        '
        Me.FileGroup.Controls.Add(Me.DeleteResultCheck)
        Me.FileGroup.Controls.Add(Me.ResultPathButton)
        Me.FileGroup.Controls.Add(Me.ResultFileEdit)
        Me.FileGroup.Controls.Add(Me.FileLabel)
        Me.FileGroup.Controls.Add(Me.FilePathButton)
        Me.FileGroup.Controls.Add(Me.FilePathEdit)
        Me.FileGroup.Controls.Add(Me.FilePathLabel)
        Me.FileGroup.Location = New System.Drawing.Point(3, 3)
        Me.FileGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.FileGroup.Size = New System.Drawing.Size(497, 107)
        Me.FileGroup.TabIndex = 0
        Me.FileGroup.Text = CallerVerifier.GetString2(-1143524814)
        '
        'DeleteResultCheck
        '
        Me.DeleteResultCheck.Location = New System.Drawing.Point(115, 78)
        Me.DeleteResultCheck.Name = CallerVerifier.GetString2(-1143524851)
        Me.DeleteResultCheck.Properties.Caption = CallerVerifier.GetString2(-1143524383)
        Me.DeleteResultCheck.Size = New System.Drawing.Size(179, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143524434)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DeleteResultCheck.SuperTip = SuperToolTip1
        Me.DeleteResultCheck.TabIndex = 617
        '
        'ResultPathButton
        '
        Me.ResultPathButton.Location = New System.Drawing.Point(466, 52)
        Me.ResultPathButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.ResultPathButton.Size = New System.Drawing.Size(25, 20)
        Me.ResultPathButton.TabIndex = 282
        Me.ResultPathButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ResultFileEdit
        '
        Me.ResultFileEdit.Location = New System.Drawing.Point(115, 52)
        Me.ResultFileEdit.Name = CallerVerifier.GetString2(-1143369524)
        Me.ResultFileEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultFileEdit.Size = New System.Drawing.Size(351, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143369553)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ResultFileEdit.SuperTip = SuperToolTip2
        Me.ResultFileEdit.TabIndex = 281
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FileLabel.Location = New System.Drawing.Point(9, 55)
        Me.FileLabel.Name = CallerVerifier.GetString2(-1144234108)
        Me.FileLabel.Size = New System.Drawing.Size(92, 13)
        Me.FileLabel.TabIndex = 283
        Me.FileLabel.Text = CallerVerifier.GetString2(-1143369704)
        '
        'FilePathButton
        '
        Me.FilePathButton.Location = New System.Drawing.Point(466, 26)
        Me.FilePathButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.FilePathButton.Size = New System.Drawing.Size(25, 20)
        Me.FilePathButton.TabIndex = 279
        Me.FilePathButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(115, 26)
        Me.FilePathEdit.Name = CallerVerifier.GetString2(-1143368635)
        Me.FilePathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.FilePathEdit.Size = New System.Drawing.Size(351, 20)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143368664)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.FilePathEdit.SuperTip = SuperToolTip3
        Me.FilePathEdit.TabIndex = 278
        '
        'FilePathLabel
        '
        Me.FilePathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilePathLabel.Location = New System.Drawing.Point(9, 29)
        Me.FilePathLabel.Name = CallerVerifier.GetString2(-1144240390)
        Me.FilePathLabel.Size = New System.Drawing.Size(69, 13)
        Me.FilePathLabel.TabIndex = 280
        Me.FilePathLabel.Text = CallerVerifier.GetString2(-1144384827)
        '
        'JsonEdit
        '
        Me.JsonEdit.Location = New System.Drawing.Point(150, 451)
        Me.JsonEdit.Name = CallerVerifier.GetString2(-1144019153)
        Me.JsonEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.JsonEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JsonEdit.Properties.Appearance.Options.UseBackColor = True
        Me.JsonEdit.Size = New System.Drawing.Size(102, 26)
        Me.JsonEdit.TabIndex = 619
        Me.JsonEdit.Visible = False
        '
        'SendButton
        '
        Me.SendButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SendButton.Appearance.Options.UseFont = True
        Me.SendButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.SendButton.Location = New System.Drawing.Point(338, 449)
        Me.SendButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.SendButton.Size = New System.Drawing.Size(162, 35)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144025067)
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144169909)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.SendButton.SuperTip = SuperToolTip4
        Me.SendButton.TabIndex = 617
        Me.SendButton.Text = CallerVerifier.GetString2(-1144025067)
        '
        'TerminalGroup
        '
        Me.TerminalGroup.Controls.Add(Me.EftposEdit)
        Me.TerminalGroup.Controls.Add(Me.EftposLabel)
        Me.TerminalGroup.Controls.Add(Me.FhmasIpEdit)
        Me.TerminalGroup.Controls.Add(Me.FhmasIpLabel)
        Me.TerminalGroup.Location = New System.Drawing.Point(5, 117)
        Me.TerminalGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.TerminalGroup.Size = New System.Drawing.Size(495, 80)
        Me.TerminalGroup.TabIndex = 620
        Me.TerminalGroup.Text = CallerVerifier.GetString2(-1143524123)
        '
        'EftposEdit
        '
        Me.EftposEdit.Location = New System.Drawing.Point(115, 52)
        Me.EftposEdit.Name = CallerVerifier.GetString2(-1143524149)
        Me.EftposEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EftposEdit.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1143369553)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.EftposEdit.SuperTip = SuperToolTip5
        Me.EftposEdit.TabIndex = 281
        '
        'EftposLabel
        '
        Me.EftposLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EftposLabel.Location = New System.Drawing.Point(9, 55)
        Me.EftposLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.EftposLabel.Size = New System.Drawing.Size(54, 13)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.Text = CallerVerifier.GetString2(-1143524142)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.EftposLabel.SuperTip = SuperToolTip6
        Me.EftposLabel.TabIndex = 283
        Me.EftposLabel.Text = CallerVerifier.GetString2(-1143524217)
        '
        'FhmasIpEdit
        '
        Me.FhmasIpEdit.Location = New System.Drawing.Point(115, 26)
        Me.FhmasIpEdit.Name = CallerVerifier.GetString2(-1143401221)
        Me.FhmasIpEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.FhmasIpEdit.Size = New System.Drawing.Size(349, 20)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1143368664)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.FhmasIpEdit.SuperTip = SuperToolTip7
        Me.FhmasIpEdit.TabIndex = 278
        '
        'FhmasIpLabel
        '
        Me.FhmasIpLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FhmasIpLabel.Location = New System.Drawing.Point(9, 29)
        Me.FhmasIpLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.FhmasIpLabel.Size = New System.Drawing.Size(63, 13)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.Text = CallerVerifier.GetString2(-1143524203)
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.FhmasIpLabel.SuperTip = SuperToolTip8
        Me.FhmasIpLabel.TabIndex = 280
        Me.FhmasIpLabel.Text = CallerVerifier.GetString2(-1143401702)
        '
        'PaymentMeansLabel
        '
        Me.PaymentMeansLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.PaymentMeansLabel.Appearance.Options.UseForeColor = True
        Me.PaymentMeansLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PaymentMeansLabel.Location = New System.Drawing.Point(9, 29)
        Me.PaymentMeansLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.PaymentMeansLabel.Size = New System.Drawing.Size(126, 13)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144326359))
        ToolTipItem10.Text = resources.GetString(CallerVerifier.GetString2(-1144004332))
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip9.Items.Add(ToolTipItem10)
        Me.PaymentMeansLabel.SuperTip = SuperToolTip9
        Me.PaymentMeansLabel.TabIndex = 633
        Me.PaymentMeansLabel.Text = CallerVerifier.GetString2(-1143524290)
        '
        'PaymentMeansCombo
        '
        Me.PaymentMeansCombo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PaymentMeansCombo.Location = New System.Drawing.Point(144, 26)
        Me.PaymentMeansCombo.Name = CallerVerifier.GetString2(-1143523871)
        Me.PaymentMeansCombo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PaymentMeansCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentMeansCombo.Properties.MaxLength = 50
        Me.PaymentMeansCombo.Size = New System.Drawing.Size(87, 20)
        Me.PaymentMeansCombo.TabIndex = 632
        '
        'HyperLinkGroup
        '
        Me.HyperLinkGroup.Controls.Add(Me.HelpLink)
        Me.HyperLinkGroup.Controls.Add(Me.LookupButton)
        Me.HyperLinkGroup.Controls.Add(Me.PaymentMeansLabel)
        Me.HyperLinkGroup.Controls.Add(Me.PaymentMeansCombo)
        Me.HyperLinkGroup.Location = New System.Drawing.Point(5, 203)
        Me.HyperLinkGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.HyperLinkGroup.Size = New System.Drawing.Size(495, 76)
        Me.HyperLinkGroup.TabIndex = 634
        Me.HyperLinkGroup.Text = CallerVerifier.GetString2(-1143156886)
        '
        'HelpLink
        '
        Me.HelpLink.EditValue = CallerVerifier.GetString2(-1143523890)
        Me.HelpLink.Location = New System.Drawing.Point(5, 51)
        Me.HelpLink.Name = CallerVerifier.GetString2(-1144167556)
        Me.HelpLink.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HelpLink.Properties.Appearance.Options.UseFont = True
        Me.HelpLink.Properties.Appearance.Options.UseTextOptions = True
        Me.HelpLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HelpLink.Properties.ReadOnly = True
        Me.HelpLink.Size = New System.Drawing.Size(480, 18)
        Me.HelpLink.TabIndex = 635
        '
        'LookupButton
        '
        Me.LookupButton.ImageOptions.Image = ImageResources.GetBitmap087()
        Me.LookupButton.Location = New System.Drawing.Point(253, 26)
        Me.LookupButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.LookupButton.Size = New System.Drawing.Size(91, 25)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem11.Text = CallerVerifier.GetString2(-1143523995)
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem11)
        Me.LookupButton.SuperTip = SuperToolTip10
        Me.LookupButton.TabIndex = 634
        Me.LookupButton.Text = CallerVerifier.GetString2(-1144258481)
        '
        'PosGroup
        '
        Me.PosGroup.Controls.Add(Me.FetchApiKeyButton)
        Me.PosGroup.Controls.Add(Me.ApiKeyLabel)
        Me.PosGroup.Controls.Add(Me.ApiKeyEdit)
        Me.PosGroup.Controls.Add(Me.ConnectionCheckButton)
        Me.PosGroup.Controls.Add(Me.MyDataIdsEdit)
        Me.PosGroup.Controls.Add(Me.MyDataIdsLabel)
        Me.PosGroup.Controls.Add(Me.NewTokenCheck)
        Me.PosGroup.Controls.Add(Me.PaymentTypeLabel)
        Me.PosGroup.Controls.Add(Me.QueryButton)
        Me.PosGroup.Controls.Add(Me.TxnInitEdit)
        Me.PosGroup.Controls.Add(Me.PosTerminalIdLabel)
        Me.PosGroup.Controls.Add(Me.PosTerminalIdEdit)
        Me.PosGroup.Controls.Add(Me.TxnInitLabel)
        Me.PosGroup.Controls.Add(Me.PaymentTypeLookup)
        Me.PosGroup.Location = New System.Drawing.Point(5, 285)
        Me.PosGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.PosGroup.Size = New System.Drawing.Size(495, 160)
        Me.PosGroup.TabIndex = 635
        Me.PosGroup.Text = CallerVerifier.GetString2(-1143524012)
        '
        'FetchApiKeyButton
        '
        Me.FetchApiKeyButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.FetchApiKeyButton.Location = New System.Drawing.Point(404, 26)
        Me.FetchApiKeyButton.Name = CallerVerifier.GetString2(-1143524063)
        Me.FetchApiKeyButton.Size = New System.Drawing.Size(64, 20)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem12.Text = resources.GetString(CallerVerifier.GetString2(-1144060682))
        ToolTipItem13.Text = CallerVerifier.GetString2(-1143524088)
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem12)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip11.Items.Add(ToolTipItem13)
        Me.FetchApiKeyButton.SuperTip = SuperToolTip11
        Me.FetchApiKeyButton.TabIndex = 642
        Me.FetchApiKeyButton.Text = CallerVerifier.GetString2(-1143523715)
        Me.FetchApiKeyButton.ToolTipTitle = CallerVerifier.GetString2(-1143523764)
        '
        'ApiKeyLabel
        '
        Me.ApiKeyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ApiKeyLabel.Location = New System.Drawing.Point(8, 29)
        Me.ApiKeyLabel.Name = CallerVerifier.GetString2(-1144247554)
        Me.ApiKeyLabel.Size = New System.Drawing.Size(97, 13)
        Me.ApiKeyLabel.TabIndex = 641
        Me.ApiKeyLabel.Text = CallerVerifier.GetString2(-1143523753)
        '
        'ApiKeyEdit
        '
        Me.ApiKeyEdit.Location = New System.Drawing.Point(128, 26)
        Me.ApiKeyEdit.Name = CallerVerifier.GetString2(-1143523828)
        Me.ApiKeyEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ApiKeyEdit.Size = New System.Drawing.Size(270, 20)
        Me.ApiKeyEdit.TabIndex = 640
        '
        'ConnectionCheckButton
        '
        Me.ConnectionCheckButton.ImageOptions.Image = ImageResources.GetBitmap0042()
        Me.ConnectionCheckButton.Location = New System.Drawing.Point(264, 65)
        Me.ConnectionCheckButton.Name = CallerVerifier.GetString2(-1143523821)
        Me.ConnectionCheckButton.Size = New System.Drawing.Size(134, 25)
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem14.Text = CallerVerifier.GetString2(-1143523341)
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem14)
        Me.ConnectionCheckButton.SuperTip = SuperToolTip12
        Me.ConnectionCheckButton.TabIndex = 639
        Me.ConnectionCheckButton.Text = CallerVerifier.GetString2(-1143523161)
        '
        'MyDataIdsEdit
        '
        Me.MyDataIdsEdit.Location = New System.Drawing.Point(128, 130)
        Me.MyDataIdsEdit.Name = CallerVerifier.GetString2(-1143523145)
        Me.MyDataIdsEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.MyDataIdsEdit.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = CallerVerifier.GetString2(-1143523170)
        ToolTipItem16.Text = CallerVerifier.GetString2(-1143523061)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem15)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip13.Items.Add(ToolTipItem16)
        Me.MyDataIdsEdit.SuperTip = SuperToolTip13
        Me.MyDataIdsEdit.TabIndex = 619
        '
        'MyDataIdsLabel
        '
        Me.MyDataIdsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MyDataIdsLabel.Location = New System.Drawing.Point(6, 133)
        Me.MyDataIdsLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.MyDataIdsLabel.Size = New System.Drawing.Size(110, 13)
        ToolTipTitleItem14.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem17.Text = CallerVerifier.GetString2(-1143522592)
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem17)
        Me.MyDataIdsLabel.SuperTip = SuperToolTip14
        Me.MyDataIdsLabel.TabIndex = 620
        Me.MyDataIdsLabel.Text = CallerVerifier.GetString2(-1143522759)
        '
        'NewTokenCheck
        '
        Me.NewTokenCheck.Location = New System.Drawing.Point(264, 130)
        Me.NewTokenCheck.Name = CallerVerifier.GetString2(-1143522326)
        Me.NewTokenCheck.Properties.Caption = CallerVerifier.GetString2(-1143522318)
        Me.NewTokenCheck.Size = New System.Drawing.Size(151, 20)
        ToolTipTitleItem15.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = resources.GetString(CallerVerifier.GetString2(-1144683256))
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem18)
        Me.NewTokenCheck.SuperTip = SuperToolTip15
        Me.NewTokenCheck.TabIndex = 618
        '
        'PaymentTypeLabel
        '
        Me.PaymentTypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PaymentTypeLabel.Location = New System.Drawing.Point(6, 107)
        Me.PaymentTypeLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.PaymentTypeLabel.Size = New System.Drawing.Size(89, 13)
        ToolTipTitleItem16.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem19.Text = CallerVerifier.GetString2(-1143522387)
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem19)
        Me.PaymentTypeLabel.SuperTip = SuperToolTip16
        Me.PaymentTypeLabel.TabIndex = 560
        Me.PaymentTypeLabel.Text = CallerVerifier.GetString2(-1143522536)
        '
        'QueryButton
        '
        Me.QueryButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.QueryButton.Location = New System.Drawing.Point(264, 96)
        Me.QueryButton.Name = CallerVerifier.GetString2(-1143522063)
        Me.QueryButton.Size = New System.Drawing.Size(134, 28)
        ToolTipTitleItem17.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem20.Text = CallerVerifier.GetString2(-1143522089)
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem20)
        Me.QueryButton.SuperTip = SuperToolTip17
        Me.QueryButton.TabIndex = 558
        Me.QueryButton.Text = CallerVerifier.GetString2(-1143521954)
        '
        'TxnInitEdit
        '
        Me.TxnInitEdit.Location = New System.Drawing.Point(128, 52)
        Me.TxnInitEdit.Name = CallerVerifier.GetString2(-1143522037)
        Me.TxnInitEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TxnInitEdit.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem18.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = CallerVerifier.GetString2(-1143522018)
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem21)
        Me.TxnInitEdit.SuperTip = SuperToolTip18
        Me.TxnInitEdit.TabIndex = 284
        '
        'PosTerminalIdLabel
        '
        Me.PosTerminalIdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PosTerminalIdLabel.Location = New System.Drawing.Point(7, 53)
        Me.PosTerminalIdLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.PosTerminalIdLabel.Size = New System.Drawing.Size(30, 13)
        ToolTipTitleItem19.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem22.Text = CallerVerifier.GetString2(-1143522592)
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem22)
        Me.PosTerminalIdLabel.SuperTip = SuperToolTip19
        Me.PosTerminalIdLabel.TabIndex = 285
        Me.PosTerminalIdLabel.Text = CallerVerifier.GetString2(-1143521681)
        '
        'PosTerminalIdEdit
        '
        Me.PosTerminalIdEdit.Location = New System.Drawing.Point(128, 78)
        Me.PosTerminalIdEdit.Name = CallerVerifier.GetString2(-1143521671)
        Me.PosTerminalIdEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PosTerminalIdEdit.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem20.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = CallerVerifier.GetString2(-1143521727)
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem23)
        Me.PosTerminalIdEdit.SuperTip = SuperToolTip20
        Me.PosTerminalIdEdit.TabIndex = 281
        '
        'TxnInitLabel
        '
        Me.TxnInitLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TxnInitLabel.Location = New System.Drawing.Point(6, 81)
        Me.TxnInitLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.TxnInitLabel.Size = New System.Drawing.Size(54, 13)
        ToolTipTitleItem21.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem24.Text = CallerVerifier.GetString2(-1143524142)
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem24)
        Me.TxnInitLabel.SuperTip = SuperToolTip21
        Me.TxnInitLabel.TabIndex = 283
        Me.TxnInitLabel.Text = CallerVerifier.GetString2(-1143524217)
        '
        'PaymentTypeLookup
        '
        Me.PaymentTypeLookup.Location = New System.Drawing.Point(128, 104)
        Me.PaymentTypeLookup.Name = CallerVerifier.GetString2(-1143521338)
        Me.PaymentTypeLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PaymentTypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentTypeLookup.Properties.NullText = String.Empty
        Me.PaymentTypeLookup.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem22.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = CallerVerifier.GetString2(-1143521727)
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem25)
        Me.PaymentTypeLookup.SuperTip = SuperToolTip22
        Me.PaymentTypeLookup.TabIndex = 559
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.MainTab
        Me.MainTabs.Size = New System.Drawing.Size(509, 515)
        Me.MainTabs.TabIndex = 636
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTab, Me.JsonTab})
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.FileGroup)
        Me.MainTab.Controls.Add(Me.PosGroup)
        Me.MainTab.Controls.Add(Me.SendButton)
        Me.MainTab.Controls.Add(Me.HyperLinkGroup)
        Me.MainTab.Controls.Add(Me.JsonEdit)
        Me.MainTab.Controls.Add(Me.TerminalGroup)
        Me.MainTab.Name = CallerVerifier.GetString2(-1143083362)
        Me.MainTab.Size = New System.Drawing.Size(507, 490)
        Me.MainTab.Text = CallerVerifier.GetString2(-1143127693)
        '
        'JsonTab
        '
        Me.JsonTab.Controls.Add(Me.ResultMemo)
        Me.JsonTab.Name = CallerVerifier.GetString2(-1144056754)
        Me.JsonTab.Size = New System.Drawing.Size(507, 490)
        Me.JsonTab.Text = CallerVerifier.GetString2(-1144183563)
        '
        'ResultMemo
        '
        Me.ResultMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultMemo.Location = New System.Drawing.Point(0, 0)
        Me.ResultMemo.Name = CallerVerifier.GetString2(-1144056533)
        Me.ResultMemo.Size = New System.Drawing.Size(507, 490)
        Me.ResultMemo.TabIndex = 566
        '
        'SettingsForm12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 515)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Image = ImageResources.GetBitmap610()
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1144870071)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143521369)
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileGroup.ResumeLayout(False)
        Me.FileGroup.PerformLayout()
        CType(Me.DeleteResultCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JsonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TerminalGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TerminalGroup.ResumeLayout(False)
        Me.TerminalGroup.PerformLayout()
        CType(Me.EftposEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FhmasIpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentMeansCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HyperLinkGroup.ResumeLayout(False)
        Me.HyperLinkGroup.PerformLayout()
        CType(Me.HelpLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PosGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PosGroup.ResumeLayout(False)
        Me.PosGroup.PerformLayout()
        CType(Me.ApiKeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyDataIdsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTokenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxnInitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PosTerminalIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.MainTab.ResumeLayout(False)
        Me.JsonTab.ResumeLayout(False)
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents JsonEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ResultPathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeleteResultCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TerminalGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EftposEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EftposLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FhmasIpEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FhmasIpLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentMeansLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentMeansCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents HyperLinkGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PosGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PosTerminalIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxnInitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxnInitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PosTerminalIdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QueryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PaymentTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentTypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MyDataIdsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MyDataIdsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewTokenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HelpLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents JsonTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ResultMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ConnectionCheckButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FetchApiKeyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApiKeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApiKeyEdit As DevExpress.XtraEditors.TextEdit
End Class
