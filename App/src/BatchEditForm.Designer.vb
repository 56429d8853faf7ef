<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchEditForm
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchEditForm))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.InputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.OptionsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AppendLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuffixTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AppendCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SixthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SixthLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FifthLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FourthLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthEditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplySecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TopOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TopLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TopLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplyListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GridTab = New DevExpress.XtraTab.XtraTabPage()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrimaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OptionsBottomGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfirmCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.OptionsTab.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SuffixTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppendCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SixthGroup.SuspendLayout()
        CType(Me.SixthLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FifthGroup.SuspendLayout()
        CType(Me.FifthLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupGroup.SuspendLayout()
        CType(Me.FourthLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdGroup.SuspendLayout()
        CType(Me.ThirdLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.SuspendLayout()
        CType(Me.SecondLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.TopLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoTab.SuspendLayout()
        Me.GridTab.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsBottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsBottomGroup.SuspendLayout()
        CType(Me.ConfirmCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InputMemo
        '
        Me.InputMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputMemo.Location = New System.Drawing.Point(0, 0)
        Me.InputMemo.Name = "InputMemo"
        Me.InputMemo.Properties.ReadOnly = True
        Me.InputMemo.Size = New System.Drawing.Size(618, 391)
        Me.InputMemo.TabIndex = 0
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.OptionsTab
        Me.MainTabs.Size = New System.Drawing.Size(620, 471)
        Me.MainTabs.TabIndex = 64
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.OptionsTab, Me.MemoTab, Me.GridTab})
        '
        'OptionsTab
        '
        Me.OptionsTab.Controls.Add(Me.OptionsBottomGroup)
        Me.OptionsTab.Controls.Add(Me.OptionsGroup)
        Me.OptionsTab.Controls.Add(Me.SixthGroup)
        Me.OptionsTab.Controls.Add(Me.FifthGroup)
        Me.OptionsTab.Controls.Add(Me.LookupGroup)
        Me.OptionsTab.Controls.Add(Me.ThirdGroup)
        Me.OptionsTab.Controls.Add(Me.SecondGroup)
        Me.OptionsTab.Controls.Add(Me.TopGroup)
        Me.OptionsTab.Name = "OptionsTab"
        Me.OptionsTab.Size = New System.Drawing.Size(618, 446)
        Me.OptionsTab.Text = "Pasif ve Aktif Eşitleme"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.AppendLabel)
        Me.OptionsGroup.Controls.Add(Me.SuffixTextBox)
        Me.OptionsGroup.Controls.Add(Me.AppendCheckBox)
        Me.OptionsGroup.Controls.Add(Me.NameTextBox)
        Me.OptionsGroup.Controls.Add(Me.NameLabel)
        Me.OptionsGroup.Controls.Add(Me.SaveButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(5, 333)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(602, 50)
        Me.OptionsGroup.TabIndex = 580
        Me.OptionsGroup.Text = "Açıklama"
        '
        'AppendLabel
        '
        Me.AppendLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AppendLabel.Appearance.Options.UseFont = True
        Me.AppendLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AppendLabel.Location = New System.Drawing.Point(398, 29)
        Me.AppendLabel.Name = "AppendLabel"
        Me.AppendLabel.Size = New System.Drawing.Size(30, 13)
        Me.AppendLabel.TabIndex = 303
        Me.AppendLabel.Text = "Kodu : "
        '
        'SuffixTextBox
        '
        Me.SuffixTextBox.EditValue = "Sipariş"
        Me.SuffixTextBox.Location = New System.Drawing.Point(364, 25)
        Me.SuffixTextBox.Name = "SuffixTextBox"
        Me.SuffixTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SuffixTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SuffixTextBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SuffixTextBox.Properties.Appearance.Options.UseFont = True
        Me.SuffixTextBox.Properties.Appearance.Options.UseForeColor = True
        Me.SuffixTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SuffixTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SuffixTextBox.Size = New System.Drawing.Size(28, 22)
        ToolTipTitleItem1.Text = "Sistem"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Bu alanı boş bırakırsanız sisteminiz otomatik yönetir Özel bir değer girerseniz bu" & _
    " değer her belgeye işlenir... Daha sonra istediğiniz zaman değiştiremezsiniz..."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "*4 haneli sayısal bir değer girebilirsiniz *Hiçbir harf, simge kullanılamaz "
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.SuffixTextBox.SuperTip = SuperToolTip1
        Me.SuffixTextBox.TabIndex = 302
        '
        'AppendCheckBox
        '
        Me.AppendCheckBox.Location = New System.Drawing.Point(281, 26)
        Me.AppendCheckBox.Name = "AppendCheckBox"
        Me.AppendCheckBox.Properties.Caption = "Otomatik Numaratör "
        Me.AppendCheckBox.Size = New System.Drawing.Size(91, 20)
        ToolTipTitleItem3.Text = "Sistem"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "İşaretlerseniz Kod alanının yanına girilen Verinin Bir Birim eksiğini dener "
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AppendCheckBox.SuperTip = SuperToolTip2
        Me.AppendCheckBox.TabIndex = 31
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(140, 25)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameTextBox.Properties.Mask.BeepOnError = True
        Me.NameTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameTextBox.Properties.MaxLength = 30
        Me.NameTextBox.Properties.ValidateOnEnterKey = True
        Me.NameTextBox.Size = New System.Drawing.Size(124, 20)
        Me.NameTextBox.TabIndex = 29
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(8, 27)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(92, 13)
        Me.NameLabel.TabIndex = 10
        Me.NameLabel.Text = "Cari Kart Kodu :"
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.SaveButton.Location = New System.Drawing.Point(498, 24)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(99, 25)
        Me.SaveButton.TabIndex = 1
        Me.SaveButton.Text = "Çalıştır"
        '
        'SixthGroup
        '
        Me.SixthGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SixthGroup.Controls.Add(Me.SixthLookup)
        Me.SixthGroup.Controls.Add(Me.SixthLabel)
        Me.SixthGroup.Controls.Add(Me.SixthApplyButton)
        Me.SixthGroup.Location = New System.Drawing.Point(3, 281)
        Me.SixthGroup.Name = "SixthGroup"
        Me.SixthGroup.Size = New System.Drawing.Size(605, 50)
        Me.SixthGroup.TabIndex = 578
        Me.SixthGroup.Text = "Açıklama"
        '
        'SixthLookup
        '
        Me.SixthLookup.Location = New System.Drawing.Point(140, 24)
        Me.SixthLookup.Name = "SixthLookup"
        Me.SixthLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SixthLookup.Properties.NullText = ""
        Me.SixthLookup.Size = New System.Drawing.Size(124, 20)
        Me.SixthLookup.TabIndex = 11
        Me.SixthLookup.ToolTip = ""
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SixthLabel.Location = New System.Drawing.Point(8, 27)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(75, 13)
        Me.SixthLabel.TabIndex = 10
        Me.SixthLabel.Text = "Grubu      : "
        '
        'SixthApplyButton
        '
        Me.SixthApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SixthApplyButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.SixthApplyButton.Location = New System.Drawing.Point(501, 24)
        Me.SixthApplyButton.Name = "SixthApplyButton"
        Me.SixthApplyButton.Size = New System.Drawing.Size(99, 25)
        Me.SixthApplyButton.TabIndex = 1
        Me.SixthApplyButton.Text = "Çalıştır"
        '
        'FifthGroup
        '
        Me.FifthGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FifthGroup.Controls.Add(Me.FifthLookup)
        Me.FifthGroup.Controls.Add(Me.FifthLabel)
        Me.FifthGroup.Controls.Add(Me.FifthOpenButton)
        Me.FifthGroup.Controls.Add(Me.FifthApplyButton)
        Me.FifthGroup.Location = New System.Drawing.Point(3, 225)
        Me.FifthGroup.Name = "FifthGroup"
        Me.FifthGroup.Size = New System.Drawing.Size(605, 50)
        Me.FifthGroup.TabIndex = 575
        Me.FifthGroup.Text = "Açıklama"
        '
        'FifthLookup
        '
        Me.FifthLookup.Location = New System.Drawing.Point(115, 25)
        Me.FifthLookup.Name = "FifthLookup"
        Me.FifthLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FifthLookup.Properties.DropDownRows = 9
        Me.FifthLookup.Properties.NullText = ""
        Me.FifthLookup.Size = New System.Drawing.Size(220, 20)
        Me.FifthLookup.TabIndex = 35
        '
        'FifthLabel
        '
        Me.FifthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifthLabel.Appearance.Options.UseFont = True
        Me.FifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FifthLabel.Location = New System.Drawing.Point(14, 28)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(29, 13)
        Me.FifthLabel.TabIndex = 34
        Me.FifthLabel.Text = "Grubu"
        '
        'FifthOpenButton
        '
        Me.FifthOpenButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.FifthOpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FifthOpenButton.Location = New System.Drawing.Point(335, 25)
        Me.FifthOpenButton.Name = "FifthOpenButton"
        Me.FifthOpenButton.Size = New System.Drawing.Size(25, 20)
        Me.FifthOpenButton.TabIndex = 36
        Me.FifthOpenButton.TabStop = False
        Me.FifthOpenButton.Text = "Sil"
        '
        'FifthApplyButton
        '
        Me.FifthApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FifthApplyButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.FifthApplyButton.Location = New System.Drawing.Point(501, 24)
        Me.FifthApplyButton.Name = "FifthApplyButton"
        Me.FifthApplyButton.Size = New System.Drawing.Size(99, 25)
        Me.FifthApplyButton.TabIndex = 1
        Me.FifthApplyButton.Text = "Çalıştır"
        '
        'LookupGroup
        '
        Me.LookupGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookupGroup.Controls.Add(Me.FourthLookup)
        Me.LookupGroup.Controls.Add(Me.FourthLabel)
        Me.LookupGroup.Controls.Add(Me.FourthEditButton)
        Me.LookupGroup.Controls.Add(Me.LookupApplyButton)
        Me.LookupGroup.Location = New System.Drawing.Point(3, 170)
        Me.LookupGroup.Name = "LookupGroup"
        Me.LookupGroup.Size = New System.Drawing.Size(605, 50)
        Me.LookupGroup.TabIndex = 574
        Me.LookupGroup.Text = "Açıklama"
        '
        'FourthLookup
        '
        Me.FourthLookup.Location = New System.Drawing.Point(115, 24)
        Me.FourthLookup.Name = "FourthLookup"
        Me.FourthLookup.Properties.BestFitRowCount = 100
        Me.FourthLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourthLookup.Properties.DropDownRows = 9
        Me.FourthLookup.Properties.NullText = ""
        Me.FourthLookup.Properties.ValidateOnEnterKey = True
        Me.FourthLookup.Size = New System.Drawing.Size(220, 20)
        Me.FourthLookup.TabIndex = 18
        '
        'FourthLabel
        '
        Me.FourthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourthLabel.Appearance.Options.UseFont = True
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FourthLabel.Location = New System.Drawing.Point(14, 27)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(61, 13)
        Me.FourthLabel.TabIndex = 17
        Me.FourthLabel.Text = "Isim"
        '
        'FourthEditButton
        '
        Me.FourthEditButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.FourthEditButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FourthEditButton.Location = New System.Drawing.Point(335, 24)
        Me.FourthEditButton.Name = "FourthEditButton"
        Me.FourthEditButton.Size = New System.Drawing.Size(25, 20)
        Me.FourthEditButton.TabIndex = 19
        Me.FourthEditButton.TabStop = False
        Me.FourthEditButton.Text = ""
        '
        'LookupApplyButton
        '
        Me.LookupApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookupApplyButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.LookupApplyButton.Location = New System.Drawing.Point(501, 24)
        Me.LookupApplyButton.Name = "LookupApplyButton"
        Me.LookupApplyButton.Size = New System.Drawing.Size(99, 25)
        Me.LookupApplyButton.TabIndex = 1
        Me.LookupApplyButton.Text = "Çalıştır"
        '
        'ThirdGroup
        '
        Me.ThirdGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThirdGroup.Controls.Add(Me.ThirdLookup)
        Me.ThirdGroup.Controls.Add(Me.ThirdLabel)
        Me.ThirdGroup.Controls.Add(Me.ApplyThirdButton)
        Me.ThirdGroup.Location = New System.Drawing.Point(3, 115)
        Me.ThirdGroup.Name = "ThirdGroup"
        Me.ThirdGroup.Size = New System.Drawing.Size(605, 50)
        Me.ThirdGroup.TabIndex = 573
        Me.ThirdGroup.Text = "Açıklama"
        '
        'ThirdLookup
        '
        Me.ThirdLookup.Location = New System.Drawing.Point(115, 24)
        Me.ThirdLookup.Name = "ThirdLookup"
        Me.ThirdLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookup.Properties.NullText = ""
        Me.ThirdLookup.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem4.Text = "Sistem"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Sil"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ThirdLookup.SuperTip = SuperToolTip3
        Me.ThirdLookup.TabIndex = 24
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ThirdLabel.Appearance.Options.UseFont = True
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThirdLabel.Location = New System.Drawing.Point(14, 27)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(87, 13)
        Me.ThirdLabel.TabIndex = 23
        Me.ThirdLabel.Text = "Ağırlık Birimi      "
        '
        'ApplyThirdButton
        '
        Me.ApplyThirdButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyThirdButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ApplyThirdButton.Location = New System.Drawing.Point(501, 24)
        Me.ApplyThirdButton.Name = "ApplyThirdButton"
        Me.ApplyThirdButton.Size = New System.Drawing.Size(99, 25)
        Me.ApplyThirdButton.TabIndex = 1
        Me.ApplyThirdButton.Text = "Çalıştır"
        '
        'SecondGroup
        '
        Me.SecondGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondGroup.Controls.Add(Me.SecondOpenButton)
        Me.SecondGroup.Controls.Add(Me.SecondLabel)
        Me.SecondGroup.Controls.Add(Me.SecondLookup)
        Me.SecondGroup.Controls.Add(Me.ApplySecondButton)
        Me.SecondGroup.Location = New System.Drawing.Point(3, 59)
        Me.SecondGroup.Name = "SecondGroup"
        Me.SecondGroup.Size = New System.Drawing.Size(605, 50)
        Me.SecondGroup.TabIndex = 572
        Me.SecondGroup.Text = "Açıklama"
        '
        'SecondOpenButton
        '
        Me.SecondOpenButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SecondOpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SecondOpenButton.Location = New System.Drawing.Point(172, 24)
        Me.SecondOpenButton.Name = "SecondOpenButton"
        Me.SecondOpenButton.Size = New System.Drawing.Size(25, 20)
        Me.SecondOpenButton.TabIndex = 86
        Me.SecondOpenButton.TabStop = False
        Me.SecondOpenButton.Text = "Sil"
        '
        'SecondLabel
        '
        Me.SecondLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SecondLabel.Appearance.Options.UseForeColor = True
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondLabel.Location = New System.Drawing.Point(15, 27)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(39, 13)
        Me.SecondLabel.TabIndex = 84
        Me.SecondLabel.Text = "SS Birimi"
        '
        'SecondLookup
        '
        Me.SecondLookup.Location = New System.Drawing.Point(71, 24)
        Me.SecondLookup.Name = "SecondLookup"
        Me.SecondLookup.Properties.BestFitRowCount = 100
        Me.SecondLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookup.Properties.DropDownRows = 9
        Me.SecondLookup.Properties.NullText = ""
        Me.SecondLookup.Properties.ValidateOnEnterKey = True
        Me.SecondLookup.Size = New System.Drawing.Size(101, 20)
        Me.SecondLookup.TabIndex = 85
        '
        'ApplySecondButton
        '
        Me.ApplySecondButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplySecondButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ApplySecondButton.Location = New System.Drawing.Point(501, 23)
        Me.ApplySecondButton.Name = "ApplySecondButton"
        Me.ApplySecondButton.Size = New System.Drawing.Size(99, 25)
        Me.ApplySecondButton.TabIndex = 1
        Me.ApplySecondButton.Text = "Çalıştır"
        '
        'TopGroup
        '
        Me.TopGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopGroup.Controls.Add(Me.TopOpenButton)
        Me.TopGroup.Controls.Add(Me.TopLabel)
        Me.TopGroup.Controls.Add(Me.TopLookup)
        Me.TopGroup.Controls.Add(Me.ApplyListButton)
        Me.TopGroup.Location = New System.Drawing.Point(3, 3)
        Me.TopGroup.Name = "TopGroup"
        Me.TopGroup.Size = New System.Drawing.Size(605, 50)
        Me.TopGroup.TabIndex = 66
        Me.TopGroup.Text = "Açıklama"
        '
        'TopOpenButton
        '
        Me.TopOpenButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.TopOpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.TopOpenButton.Location = New System.Drawing.Point(171, 25)
        Me.TopOpenButton.Name = "TopOpenButton"
        Me.TopOpenButton.Size = New System.Drawing.Size(25, 20)
        Me.TopOpenButton.TabIndex = 83
        Me.TopOpenButton.TabStop = False
        Me.TopOpenButton.Text = "Ekle"
        '
        'TopLabel
        '
        Me.TopLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TopLabel.Appearance.Options.UseForeColor = True
        Me.TopLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TopLabel.Location = New System.Drawing.Point(14, 28)
        Me.TopLabel.Name = "TopLabel"
        Me.TopLabel.Size = New System.Drawing.Size(26, 13)
        Me.TopLabel.TabIndex = 81
        Me.TopLabel.Text = "Birim"
        '
        'TopLookup
        '
        Me.TopLookup.Location = New System.Drawing.Point(70, 25)
        Me.TopLookup.Name = "TopLookup"
        Me.TopLookup.Properties.BestFitRowCount = 100
        Me.TopLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TopLookup.Properties.DropDownRows = 9
        Me.TopLookup.Properties.NullText = ""
        Me.TopLookup.Properties.ValidateOnEnterKey = True
        Me.TopLookup.Size = New System.Drawing.Size(101, 20)
        Me.TopLookup.TabIndex = 82
        '
        'ApplyListButton
        '
        Me.ApplyListButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyListButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ApplyListButton.Location = New System.Drawing.Point(501, 23)
        Me.ApplyListButton.Name = "ApplyListButton"
        Me.ApplyListButton.Size = New System.Drawing.Size(99, 25)
        Me.ApplyListButton.TabIndex = 1
        Me.ApplyListButton.Text = "Çalıştır"
        '
        'MemoTab
        '
        Me.MemoTab.Controls.Add(Me.InputMemo)
        Me.MemoTab.Name = "MemoTab"
        Me.MemoTab.Size = New System.Drawing.Size(618, 391)
        Me.MemoTab.Text = "İstatistik"
        '
        'GridTab
        '
        Me.GridTab.Controls.Add(Me.DataGrid)
        Me.GridTab.Name = "GridTab"
        Me.GridTab.Size = New System.Drawing.Size(618, 391)
        Me.GridTab.Text = "Barkod Üretimi"
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(618, 391)
        Me.DataGrid.TabIndex = 570
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrimaryMenuItem, Me.SecondaryMenuItem})
        Me.GridContextMenu.Name = "cms1"
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 48)
        '
        'PrimaryMenuItem
        '
        Me.PrimaryMenuItem.Image = CType(resources.GetObject("PrimaryMenuItem.Image"), System.Drawing.Image)
        Me.PrimaryMenuItem.Name = "PrimaryMenuItem"
        Me.PrimaryMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.PrimaryMenuItem.Text = " Seçilen Kartları Göster"
        '
        'SecondaryMenuItem
        '
        Me.SecondaryMenuItem.Image = CType(resources.GetObject("SecondaryMenuItem.Image"), System.Drawing.Image)
        Me.SecondaryMenuItem.Name = "SecondaryMenuItem"
        Me.SecondaryMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SecondaryMenuItem.Text = "Yeni Kart "
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DataGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.Row.Options.UseFont = True
        Me.DataGridView.ColumnPanelRowHeight = 23
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.IndicatorWidth = 43
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsBehavior.Editable = False
        Me.DataGridView.OptionsBehavior.ReadOnly = True
        Me.DataGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 471)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(613, 21)
        Me.ProgressBar.TabIndex = 573
        '
        'OptionsBottomGroup
        '
        Me.OptionsBottomGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsBottomGroup.Controls.Add(Me.ConfirmCheckBox)
        Me.OptionsBottomGroup.Controls.Add(Me.ConfirmButton)
        Me.OptionsBottomGroup.Location = New System.Drawing.Point(5, 385)
        Me.OptionsBottomGroup.Name = "OptionsBottomGroup"
        Me.OptionsBottomGroup.Size = New System.Drawing.Size(602, 53)
        Me.OptionsBottomGroup.TabIndex = 582
        Me.OptionsBottomGroup.Text = "Açıklama"
        '
        'ConfirmCheckBox
        '
        Me.ConfirmCheckBox.EditValue = True
        Me.ConfirmCheckBox.Location = New System.Drawing.Point(230, 25)
        Me.ConfirmCheckBox.Name = "ConfirmCheckBox"
        Me.ConfirmCheckBox.Properties.Caption = "Kartları Açma /ekleme /silme /güncelleme ekranıdan işlem yapacağım"
        Me.ConfirmCheckBox.Size = New System.Drawing.Size(265, 20)
        ToolTipTitleItem5.Text = "Sistem"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "*Yanınızdaki + işaretine tıklarsanız Toptan Ekleme Silme Güncelleme Ekranı açıla" & _
    "rak tüm alanlar isim kodu sayısal alanlar eklerken toptan atayabilirsiniz"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ConfirmCheckBox.SuperTip = SuperToolTip4
        Me.ConfirmCheckBox.TabIndex = 555
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ConfirmButton.Location = New System.Drawing.Point(498, 24)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem6.Text = "Sistem"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Bir kayıt seçmişseniz yalnızca o kaydı görür... Birden fazla kayıt seçmişseniz se" & _
    "çilen tüm kayıtları görür..."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ConfirmButton.SuperTip = SuperToolTip5
        Me.ConfirmButton.TabIndex = 1
        Me.ConfirmButton.Text = "Çalıştır"
        '
        'BatchEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 494)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("BatchEditForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "BatchEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÜRÜNLERE TOPTAN İŞLEMLER"
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.OptionsTab.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SuffixTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppendCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SixthGroup.ResumeLayout(False)
        Me.SixthGroup.PerformLayout()
        CType(Me.SixthLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FifthGroup.ResumeLayout(False)
        Me.FifthGroup.PerformLayout()
        CType(Me.FifthLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupGroup.ResumeLayout(False)
        Me.LookupGroup.PerformLayout()
        CType(Me.FourthLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdGroup.ResumeLayout(False)
        Me.ThirdGroup.PerformLayout()
        CType(Me.ThirdLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        Me.SecondGroup.PerformLayout()
        CType(Me.SecondLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        Me.TopGroup.PerformLayout()
        CType(Me.TopLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoTab.ResumeLayout(False)
        Me.GridTab.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsBottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsBottomGroup.ResumeLayout(False)
        CType(Me.ConfirmCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents OptionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrimaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplySecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TopOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TopLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TopLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LookupApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FifthApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthEditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SixthApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixthLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AppendCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AppendLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SuffixTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsBottomGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ConfirmCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
End Class
