<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectionSettingsForm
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConnectionSettingsForm))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerBox = New DevExpress.XtraEditors.TextEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseBox = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.ConnectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IntegratedSecurityCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PickServerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathBox = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PortSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ServerCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ManualSettingsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowAdvancedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RunProcedureButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ManualGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResultsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ResultsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExpandButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ServerBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegratedSecurityCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConnectionGroup.SuspendLayout()
        CType(Me.FilePathBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManualSettingsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowAdvancedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManualGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ManualGroup.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(13, 27)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(68, 13)
        Me.ServerLabel.TabIndex = 1
        Me.ServerLabel.Text = "Server ip/name"
        '
        'DatabaseLabel
        '
        Me.DatabaseLabel.Location = New System.Drawing.Point(13, 53)
        Me.DatabaseLabel.Name = "DatabaseLabel"
        Me.DatabaseLabel.Size = New System.Drawing.Size(81, 13)
        Me.DatabaseLabel.TabIndex = 3
        Me.DatabaseLabel.Text = "Server database:"
        '
        'ServerBox
        '
        Me.ServerBox.Location = New System.Drawing.Point(99, 50)
        Me.ServerBox.Name = "ServerBox"
        Me.ServerBox.Size = New System.Drawing.Size(319, 20)
        Me.ServerBox.TabIndex = 2
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(13, 79)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(71, 13)
        Me.UserLabel.TabIndex = 5
        Me.UserLabel.Text = "Server user:"
        '
        'DatabaseBox
        '
        Me.DatabaseBox.Location = New System.Drawing.Point(99, 76)
        Me.DatabaseBox.Name = "DatabaseBox"
        Me.DatabaseBox.Size = New System.Drawing.Size(319, 20)
        Me.DatabaseBox.TabIndex = 4
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(13, 105)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(61, 13)
        Me.PasswordLabel.TabIndex = 7
        Me.PasswordLabel.Text = "Server pass:"
        '
        'PasswordBox
        '
        Me.PasswordBox.Location = New System.Drawing.Point(99, 102)
        Me.PasswordBox.Name = "PasswordBox"
        Me.PasswordBox.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordBox.Size = New System.Drawing.Size(288, 20)
        Me.PasswordBox.TabIndex = 6
        '
        'ConnectButton
        '
        Me.ConnectButton.ImageOptions.Image = ImageResources.GetBitmap1215
        Me.ConnectButton.Location = New System.Drawing.Point(106, 227)
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.Size = New System.Drawing.Size(88, 25)
        Me.ConnectButton.TabIndex = 8
        Me.ConnectButton.Text = "Fill demo"
        '
        'IntegratedSecurityCheck
        '
        Me.IntegratedSecurityCheck.Location = New System.Drawing.Point(97, 128)
        Me.IntegratedSecurityCheck.Name = "IntegratedSecurityCheck"
        Me.IntegratedSecurityCheck.Properties.Caption = "Autologin3_1"
        Me.IntegratedSecurityCheck.Size = New System.Drawing.Size(90, 20)
        Me.IntegratedSecurityCheck.TabIndex = 9
        '
        'PortLabel
        '
        Me.PortLabel.Location = New System.Drawing.Point(324, 131)
        Me.PortLabel.Name = "PortLabel"
        Me.PortLabel.Size = New System.Drawing.Size(38, 13)
        Me.PortLabel.TabIndex = 11
        Me.PortLabel.Text = "Webpage"
        '
        'TestButton
        '
        Me.TestButton.ImageOptions.Image = ImageResources.LoadBitmap094
        Me.TestButton.Location = New System.Drawing.Point(312, 227)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(118, 25)
        Me.TestButton.TabIndex = 12
        Me.TestButton.Text = "Update"
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.Controls.Add(Me.PickServerButton)
        Me.ConnectionGroup.Controls.Add(Me.PasteButton)
        Me.ConnectionGroup.Controls.Add(Me.InfoButton)
        Me.ConnectionGroup.Controls.Add(Me.FileLabel)
        Me.ConnectionGroup.Controls.Add(Me.FilePathBox)
        Me.ConnectionGroup.Controls.Add(Me.BrowseButton)
        Me.ConnectionGroup.Controls.Add(Me.PortLabel)
        Me.ConnectionGroup.Controls.Add(Me.ServerLabel)
        Me.ConnectionGroup.Controls.Add(Me.ServerBox)
        Me.ConnectionGroup.Controls.Add(Me.DatabaseLabel)
        Me.ConnectionGroup.Controls.Add(Me.IntegratedSecurityCheck)
        Me.ConnectionGroup.Controls.Add(Me.DatabaseBox)
        Me.ConnectionGroup.Controls.Add(Me.UserLabel)
        Me.ConnectionGroup.Controls.Add(Me.PasswordLabel)
        Me.ConnectionGroup.Controls.Add(Me.PasswordBox)
        Me.ConnectionGroup.Controls.Add(Me.PortSpin)
        Me.ConnectionGroup.Controls.Add(Me.ServerCombo)
        Me.ConnectionGroup.Location = New System.Drawing.Point(7, 35)
        Me.ConnectionGroup.Name = "ConnectionGroup"
        Me.ConnectionGroup.Size = New System.Drawing.Size(423, 186)
        Me.ConnectionGroup.TabIndex = 13
        Me.ConnectionGroup.Text = "Server connection"
        '
        'PickServerButton
        '
        Me.PickServerButton.Location = New System.Drawing.Point(392, 24)
        Me.PickServerButton.Name = "PickServerButton"
        Me.PickServerButton.Size = New System.Drawing.Size(26, 20)
        Me.PickServerButton.TabIndex = 551
        Me.PickServerButton.Text = "..."
        Me.PickServerButton.ToolTip = "Vybrat mlu"
        '
        'PasteButton
        '
        Me.PasteButton.ImageOptions.Image = ImageResources.BitmapResource053
        Me.PasteButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.PasteButton.Location = New System.Drawing.Point(393, 102)
        Me.PasteButton.Name = "PasteButton"
        Me.PasteButton.Size = New System.Drawing.Size(25, 20)
        Me.PasteButton.TabIndex = 547
        Me.PasteButton.TabStop = False
        Me.PasteButton.Text = "..."
        '
        'InfoButton
        '
        Me.InfoButton.ImageOptions.Image = ImageResources.GetBitmap052
        Me.InfoButton.Location = New System.Drawing.Point(13, 124)
        Me.InfoButton.Name = "InfoButton"
        Me.InfoButton.Size = New System.Drawing.Size(26, 25)
        Me.InfoButton.TabIndex = 280
        Me.InfoButton.Text = "..."
        Me.InfoButton.ToolTipTitle = "Pokroilé nastavení logování"
        Me.InfoButton.Visible = False
        '
        'FileLabel
        '
        Me.FileLabel.Location = New System.Drawing.Point(13, 157)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(40, 13)
        ToolTipTitleItem1.Text = "Informace"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Lze pouít pro snaní nastavení hesla pokud dojde k pihláení administrátora"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.FileLabel.SuperTip = SuperToolTip1
        Me.FileLabel.TabIndex = 274
        Me.FileLabel.Text = "Heslo"
        '
        'FilePathBox
        '
        Me.FilePathBox.Location = New System.Drawing.Point(99, 154)
        Me.FilePathBox.Name = "FilePathBox"
        Me.FilePathBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilePathBox.Size = New System.Drawing.Size(296, 20)
        Me.FilePathBox.TabIndex = 272
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(395, 154)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 273
        Me.BrowseButton.Text = "..."
        '
        'PortSpin
        '
        Me.PortSpin.EditValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PortSpin.Location = New System.Drawing.Point(368, 128)
        Me.PortSpin.Name = "PortSpin"
        Me.PortSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PortSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.PortSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.PortSpin.Size = New System.Drawing.Size(50, 20)
        Me.PortSpin.TabIndex = 10
        '
        'ServerCombo
        '
        Me.ServerCombo.Location = New System.Drawing.Point(99, 24)
        Me.ServerCombo.Name = "ServerCombo"
        Me.ServerCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ServerCombo.Size = New System.Drawing.Size(288, 20)
        Me.ServerCombo.TabIndex = 0
        '
        'ManualSettingsCheck
        '
        Me.ManualSettingsCheck.Location = New System.Drawing.Point(7, 9)
        Me.ManualSettingsCheck.Name = "ManualSettingsCheck"
        Me.ManualSettingsCheck.Properties.Caption = "Server connection properties"
        Me.ManualSettingsCheck.Size = New System.Drawing.Size(309, 20)
        ToolTipTitleItem2.Text = "Informace"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Pokud dojde k oznaení zatrhvacího políka výchozí spojení se nakonfiguruje s para" & _
    "metry zadanými níe."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ManualSettingsCheck.SuperTip = SuperToolTip2
        Me.ManualSettingsCheck.TabIndex = 277
        '
        'ShowAdvancedCheck
        '
        Me.ShowAdvancedCheck.Location = New System.Drawing.Point(354, 9)
        Me.ShowAdvancedCheck.Name = "ShowAdvancedCheck"
        Me.ShowAdvancedCheck.Properties.Caption = "Server description"
        Me.ShowAdvancedCheck.Size = New System.Drawing.Size(71, 20)
        ToolTipTitleItem3.Text = "Informace"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Tato konfigurace pro dalí stanice s tímto jménem server se nebude zobrazova ani " & _
    "budou hlaeny chyby v pipojení."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.ShowAdvancedCheck.SuperTip = SuperToolTip3
        Me.ShowAdvancedCheck.TabIndex = 278
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = ImageResources.BitmapResource083
        Me.HelpButton.Location = New System.Drawing.Point(469, 4)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(257, 25)
        Me.HelpButton.TabIndex = 279
        Me.HelpButton.Text = "Konfigurace více spojení"
        Me.HelpButton.ToolTipTitle = "Konfigurace více spojení"
        '
        'RunProcedureButton
        '
        Me.RunProcedureButton.ImageOptions.Image = ImageResources.GetBitmap005
        Me.RunProcedureButton.Location = New System.Drawing.Point(7, 227)
        Me.RunProcedureButton.Name = "RunProcedureButton"
        Me.RunProcedureButton.Size = New System.Drawing.Size(88, 25)
        ToolTipTitleItem5.Text = "Informace"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Zadaná hodnota se po uplynutí doby neaktivity smae"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Vyuije se pi pihlaování do aplikace"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.RunProcedureButton.SuperTip = SuperToolTip4
        Me.RunProcedureButton.TabIndex = 281
        Me.RunProcedureButton.Text = "Uloit volby"
        '
        'ViewLogButton
        '
        Me.ViewLogButton.ImageOptions.Image = ImageResources.GetBitmap1044
        Me.ViewLogButton.Location = New System.Drawing.Point(204, 227)
        Me.ViewLogButton.Name = "ViewLogButton"
        Me.ViewLogButton.Size = New System.Drawing.Size(102, 25)
        Me.ViewLogButton.TabIndex = 282
        Me.ViewLogButton.Text = "Pouít aplikaci !!!"
        '
        'ManualGroup
        '
        Me.ManualGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ManualGroup.Controls.Add(Me.ResultsGrid)
        Me.ManualGroup.Location = New System.Drawing.Point(467, 35)
        Me.ManualGroup.Name = "ManualGroup"
        Me.ManualGroup.Size = New System.Drawing.Size(0, 217)
        Me.ManualGroup.TabIndex = 289
        Me.ManualGroup.Text = "Seznam server"
        '
        'ResultsGrid
        '
        Me.ResultsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ResultsGrid.Location = New System.Drawing.Point(1, 23)
        Me.ResultsGrid.MainView = Me.ResultsView
        Me.ResultsGrid.Name = "ResultsGrid"
        Me.ResultsGrid.Size = New System.Drawing.Size(0, 192)
        Me.ResultsGrid.TabIndex = 15
        Me.ResultsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResultsView})
        '
        'ResultsView
        '
        Me.ResultsView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ResultsView.Appearance.GroupRow.Options.UseFont = True
        Me.ResultsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ResultsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ResultsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ResultsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResultsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ResultsView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsView.Appearance.Row.Options.UseFont = True
        Me.ResultsView.ColumnPanelRowHeight = 35
        Me.ResultsView.GridControl = Me.ResultsGrid
        Me.ResultsView.Name = "ResultsView"
        Me.ResultsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ResultsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ResultsView.OptionsView.RowAutoHeight = True
        Me.ResultsView.OptionsView.ShowGroupPanel = False
        '
        'ExpandButton
        '
        Me.ExpandButton.ImageOptions.Image = ImageResources.GetBitmap75
        Me.ExpandButton.Location = New System.Drawing.Point(438, 132)
        Me.ExpandButton.Name = "ExpandButton"
        Me.ExpandButton.Size = New System.Drawing.Size(25, 25)
        Me.ExpandButton.TabIndex = 290
        Me.ExpandButton.Text = "Update"
        Me.ExpandButton.ToolTipTitle = "Update"
        '
        'ConnectionSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 257)
        Me.Controls.Add(Me.ExpandButton)
        Me.Controls.Add(Me.ManualGroup)
        Me.Controls.Add(Me.ViewLogButton)
        Me.Controls.Add(Me.RunProcedureButton)
        Me.Controls.Add(Me.HelpButton)
        Me.Controls.Add(Me.ShowAdvancedCheck)
        Me.Controls.Add(Me.ManualSettingsCheck)
        Me.Controls.Add(Me.ConnectionGroup)
        Me.Controls.Add(Me.TestButton)
        Me.Controls.Add(Me.ConnectButton)
        Me.IconOptions.Icon = CType(resources.GetObject("agy.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ConnectionSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Konfigurace"
        CType(Me.ServerBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegratedSecurityCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConnectionGroup.ResumeLayout(False)
        Me.ConnectionGroup.PerformLayout()
        CType(Me.FilePathBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManualSettingsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowAdvancedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManualGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ManualGroup.ResumeLayout(False)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConnectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IntegratedSecurityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PortSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ManualSettingsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowAdvancedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunProcedureButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewLogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ManualGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResultsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExpandButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickServerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerCombo As DevExpress.XtraEditors.ComboBoxEdit
End Class
