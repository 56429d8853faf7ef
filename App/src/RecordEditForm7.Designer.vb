<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm7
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
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm7))
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FindButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PrevButton = New DevExpress.XtraBars.BarButtonItem()
        Me.LastButton = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ActiveRepositoryCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CheckedRepositoryCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.AddButton = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AutoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Value1Label = New DevExpress.XtraEditors.LabelControl()
        Me.Value4Edit = New DevExpress.XtraEditors.TextEdit()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ValueCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ValidatedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Enable1Check = New DevExpress.XtraEditors.CheckEdit()
        Me.Enable2Check = New DevExpress.XtraEditors.CheckEdit()
        Me.Field4Label = New DevExpress.XtraEditors.LabelControl()
        Me.Enable3Check = New DevExpress.XtraEditors.CheckEdit()
        Me.Field5Label = New DevExpress.XtraEditors.LabelControl()
        Me.Value1Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Value2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Value3Edit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.UnitCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StageCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NormalizeFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NormalizeSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NormalizeThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Ref1Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Ref2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Ref3Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Ref1Label = New DevExpress.XtraEditors.LabelControl()
        Me.Ref2Label = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LeftLabel = New System.Windows.Forms.Label()
        Me.RightLabel = New System.Windows.Forms.Label()
        Me.Field1Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field3Label = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TrimButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EnableGroupCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CopiesSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CopiesLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveRepositoryCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedRepositoryCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.Value4Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.MainTab.SuspendLayout()
        CType(Me.ValueCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidatedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.Enable1Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Enable2Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Enable3Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value1Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value3Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StageCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ref1Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ref2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ref3Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableGroupCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopiesSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton, Me.FindButton, Me.FirstButton, Me.PrevButton, Me.LastButton, Me.ExitButton, Me.StatusItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 12
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ActiveRepositoryCheck, Me.CheckedRepositoryCheck})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FindButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FirstButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrevButton), New DevExpress.XtraBars.LinkPersistInfo(Me.LastButton)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'FindButton
        '
        Me.FindButton.Caption = "Simpan"
        Me.FindButton.Id = 1
        Me.FindButton.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.FindButton.Name = "simpan"
        '
        'FirstButton
        '
        Me.FirstButton.Caption = "Tambah"
        Me.FirstButton.Id = 2
        Me.FirstButton.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.FirstButton.Name = "tambah"
        '
        'PrevButton
        '
        Me.PrevButton.Caption = "Ubah"
        Me.PrevButton.Id = 3
        Me.PrevButton.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.PrevButton.Name = "ubah"
        '
        'LastButton
        '
        Me.LastButton.Caption = "Hapus"
        Me.LastButton.Id = 4
        Me.LastButton.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.LastButton.Name = "hapus"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'SaveButton
        '
        Me.SaveButton.Caption = "Tutup"
        Me.SaveButton.Id = 0
        Me.SaveButton.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveButton.Name = "tutup"
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExitButton
        '
        Me.ExitButton.Caption = "Bantuan"
        Me.ExitButton.Id = 5
        Me.ExitButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ExitButton.Name = "bantuan"
        Me.ExitButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(875, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 518)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(875, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 494)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(875, 24)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 494)
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "bantuan_k"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Catatan"
        ToolTipItem1.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Tekan F1 untuk melihat bantuan tentang penggunaan Executive Information System ""Dashboard"""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusItem.SuperTip = SuperToolTip1
        '
        'ActiveRepositoryCheck
        '
        Me.ActiveRepositoryCheck.AutoHeight = False
        Me.ActiveRepositoryCheck.Name = "ActiveRepositoryCheck"
        '
        'CheckedRepositoryCheck
        '
        Me.CheckedRepositoryCheck.AutoHeight = False
        Me.CheckedRepositoryCheck.Name = "CheckedRepositoryCheck"
        '
        'AddButton
        '
        Me.AddButton.Caption = "Simpan"
        Me.AddButton.Id = 1
        Me.AddButton.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.AddButton.Name = "AddButton"
        '
        'InfoItem
        '
        Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItem.Id = 9
        Me.InfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItem.Name = "bantuan_sf"
        Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Catatan"
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Tekan F1 untuk melihat bantuan tentang penggunaan Executive Information System ""Dashboard"""
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.InfoItem.SuperTip = SuperToolTip2
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CodeLabel.Location = New System.Drawing.Point(13, 42)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(52, 13)
        Me.CodeLabel.TabIndex = 26
        Me.CodeLabel.Text = "Tanggal"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(78, 39)
        Me.CodeEdit.MenuManager = Me.BarManager
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.Mask.EditMask = "D"
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.ValidateOnEnterKey = True
        Me.CodeEdit.Size = New System.Drawing.Size(264, 20)
        Me.CodeEdit.TabIndex = 5
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(16, 36)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(124, 13)
        ToolTipItem3.Text = "Salin dari Tanggal"
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.HintLabel.SuperTip = SuperToolTip3
        Me.HintLabel.TabIndex = 63
        Me.HintLabel.Text = "Salin dari Tanggal"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(146, 33)
        Me.CategoryLookUp.MenuManager = Me.BarManager
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Size = New System.Drawing.Size(154, 20)
        ToolTipTitleItem5.Text = "Salin dari Tanggal"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = resources.GetString("ToolTipTitleItem6.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.CategoryLookUp.SuperTip = SuperToolTip4
        Me.CategoryLookUp.TabIndex = 79
        '
        'StartLabel
        '
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StartLabel.Location = New System.Drawing.Point(13, 16)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(39, 13)
        Me.StartLabel.TabIndex = 87
        Me.StartLabel.Text = "Tanggal"
        '
        'StartEdit
        '
        Me.StartEdit.Location = New System.Drawing.Point(78, 13)
        Me.StartEdit.MenuManager = Me.BarManager
        Me.StartEdit.Name = "StartEdit"
        Me.StartEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartEdit.Properties.Mask.BeepOnError = True
        Me.StartEdit.Properties.Mask.EditMask = "D"
        Me.StartEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartEdit.Properties.ValidateOnEnterKey = True
        Me.StartEdit.Size = New System.Drawing.Size(70, 20)
        Me.StartEdit.TabIndex = 86
        '
        'DashLabel
        '
        Me.DashLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DashLabel.Location = New System.Drawing.Point(224, 16)
        Me.DashLabel.Name = "DashLabel"
        Me.DashLabel.Size = New System.Drawing.Size(25, 13)
        Me.DashLabel.TabIndex = 89
        Me.DashLabel.Text = "s.d."
        '
        'EndEdit
        '
        Me.EndEdit.Location = New System.Drawing.Point(272, 13)
        Me.EndEdit.MenuManager = Me.BarManager
        Me.EndEdit.Name = "EndEdit"
        Me.EndEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndEdit.Properties.Mask.BeepOnError = True
        Me.EndEdit.Properties.Mask.EditMask = "D"
        Me.EndEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndEdit.Properties.ValidateOnEnterKey = True
        Me.EndEdit.Size = New System.Drawing.Size(70, 20)
        Me.EndEdit.TabIndex = 88
        '
        'AutoCheck
        '
        Me.AutoCheck.Location = New System.Drawing.Point(207, 59)
        Me.AutoCheck.MenuManager = Me.BarManager
        Me.AutoCheck.Name = "AutoCheck"
        Me.AutoCheck.Properties.Caption = "Dengan Nilai Bayangan"
        Me.AutoCheck.Size = New System.Drawing.Size(127, 20)
        Me.AutoCheck.TabIndex = 90
        Me.AutoCheck.ToolTip = "Menyalin nilai dari No. Bayangan tanggal terpilih untuk ditambahkan pada No. Bayangan yang akan disalin."
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = "BRAVO"
        Me.DateEdit.Location = New System.Drawing.Point(146, 58)
        Me.DateEdit.MenuManager = Me.BarManager
        Me.DateEdit.Name = "DateEdit"
        Me.DateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DateEdit.Properties.Mask.EditMask = "L"
        Me.DateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit.Properties.NullText = "BRAVO"
        Me.DateEdit.Size = New System.Drawing.Size(52, 20)
        Me.DateEdit.TabIndex = 96
        Me.DateEdit.ToolTip = "Salin dari Tanggal"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DateLabel.Location = New System.Drawing.Point(16, 62)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(77, 13)
        Me.DateLabel.TabIndex = 95
        Me.DateLabel.Text = "Kode Petugas"
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.Value1Label)
        Me.SettingsGroup.Controls.Add(Me.Value4Edit)
        Me.SettingsGroup.Controls.Add(Me.HintLabel)
        Me.SettingsGroup.Controls.Add(Me.CategoryLookUp)
        Me.SettingsGroup.Controls.Add(Me.AutoCheck)
        Me.SettingsGroup.Controls.Add(Me.DateLabel)
        Me.SettingsGroup.Controls.Add(Me.DateEdit)
        Me.SettingsGroup.Location = New System.Drawing.Point(3, 65)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(339, 109)
        Me.SettingsGroup.TabIndex = 106
        Me.SettingsGroup.Text = "Parameter"
        '
        'Value1Label
        '
        Me.Value1Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Value1Label.Location = New System.Drawing.Point(16, 87)
        Me.Value1Label.Name = "Value1Label"
        Me.Value1Label.Size = New System.Drawing.Size(92, 13)
        ToolTipTitleItem7.Text = "Salin dari Tanggal"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Mencopy Gudang"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.Value1Label.SuperTip = SuperToolTip5
        Me.Value1Label.TabIndex = 532
        Me.Value1Label.Text = "Kode Aktivitas"
        '
        'Value4Edit
        '
        Me.Value4Edit.Location = New System.Drawing.Point(146, 84)
        Me.Value4Edit.MenuManager = Me.BarManager
        Me.Value4Edit.Name = "Value4Edit"
        Me.Value4Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Value4Edit.Properties.Mask.BeepOnError = True
        Me.Value4Edit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Value4Edit.Properties.ValidateOnEnterKey = True
        Me.Value4Edit.Size = New System.Drawing.Size(52, 20)
        Me.Value4Edit.TabIndex = 531
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.MainTab
        Me.TabControl.Size = New System.Drawing.Size(875, 494)
        Me.TabControl.TabIndex = 111
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTab})
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.ValueCheck)
        Me.MainTab.Controls.Add(Me.ValidatedCheck)
        Me.MainTab.Controls.Add(Me.DetailsGroup)
        Me.MainTab.Controls.Add(Me.DescriptionLabel)
        Me.MainTab.Controls.Add(Me.NotesMemo)
        Me.MainTab.Controls.Add(Me.OptionsGroup)
        Me.MainTab.Controls.Add(Me.EnableGroupCheck)
        Me.MainTab.Controls.Add(Me.StartEdit)
        Me.MainTab.Controls.Add(Me.SettingsGroup)
        Me.MainTab.Controls.Add(Me.CodeEdit)
        Me.MainTab.Controls.Add(Me.CopiesSpin)
        Me.MainTab.Controls.Add(Me.CopiesLabel)
        Me.MainTab.Controls.Add(Me.DashLabel)
        Me.MainTab.Controls.Add(Me.CodeLabel)
        Me.MainTab.Controls.Add(Me.EndEdit)
        Me.MainTab.Controls.Add(Me.StartLabel)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.Size = New System.Drawing.Size(873, 469)
        Me.MainTab.Text = "Sesuaikan"
        '
        'ValueCheck
        '
        Me.ValueCheck.Location = New System.Drawing.Point(597, 39)
        Me.ValueCheck.MenuManager = Me.BarManager
        Me.ValueCheck.Name = "ValueCheck"
        Me.ValueCheck.Properties.Caption = "No Invoice Otomatis"
        Me.ValueCheck.Size = New System.Drawing.Size(117, 20)
        Me.ValueCheck.TabIndex = 541
        Me.ValueCheck.ToolTip = "Aktifkan jika nomor faktur tidak ingin dibuat otomatis oleh sistem."
        '
        'ValidatedCheck
        '
        Me.ValidatedCheck.Location = New System.Drawing.Point(364, 15)
        Me.ValidatedCheck.MenuManager = Me.BarManager
        Me.ValidatedCheck.Name = "ValidatedCheck"
        Me.ValidatedCheck.Properties.Caption = "Tanggal Otomatis"
        Me.ValidatedCheck.Size = New System.Drawing.Size(229, 20)
        ToolTipTitleItem8.Text = "Salin dari Tanggal"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Menyalin nilai dari No. Bayangan tanggal terpilih untuk ditambahkan pada No. Bayangan yang akan disalin."
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ValidatedCheck.SuperTip = SuperToolTip6
        Me.ValidatedCheck.TabIndex = 529
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.Enable1Check)
        Me.DetailsGroup.Controls.Add(Me.Enable2Check)
        Me.DetailsGroup.Controls.Add(Me.Field4Label)
        Me.DetailsGroup.Controls.Add(Me.Enable3Check)
        Me.DetailsGroup.Controls.Add(Me.Field5Label)
        Me.DetailsGroup.Controls.Add(Me.Value1Edit)
        Me.DetailsGroup.Controls.Add(Me.Value2Edit)
        Me.DetailsGroup.Controls.Add(Me.Value3Edit)
        Me.DetailsGroup.Controls.Add(Me.TypeCombo)
        Me.DetailsGroup.Controls.Add(Me.UnitCombo)
        Me.DetailsGroup.Controls.Add(Me.StageCombo)
        Me.DetailsGroup.Controls.Add(Me.NormalizeFirstButton)
        Me.DetailsGroup.Controls.Add(Me.NormalizeSecondButton)
        Me.DetailsGroup.Controls.Add(Me.NormalizeThirdButton)
        Me.DetailsGroup.Controls.Add(Me.Ref1Edit)
        Me.DetailsGroup.Controls.Add(Me.Ref2Edit)
        Me.DetailsGroup.Controls.Add(Me.Ref3Edit)
        Me.DetailsGroup.Controls.Add(Me.Ref1Label)
        Me.DetailsGroup.Controls.Add(Me.Ref2Label)
        Me.DetailsGroup.Controls.Add(Me.WarningLabel)
        Me.DetailsGroup.Controls.Add(Me.NameEdit)
        Me.DetailsGroup.Controls.Add(Me.LeftLabel)
        Me.DetailsGroup.Controls.Add(Me.RightLabel)
        Me.DetailsGroup.Controls.Add(Me.Field1Edit)
        Me.DetailsGroup.Controls.Add(Me.Field2Edit)
        Me.DetailsGroup.Controls.Add(Me.Field3Label)
        Me.DetailsGroup.Location = New System.Drawing.Point(3, 209)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(859, 138)
        Me.DetailsGroup.TabIndex = 528
        Me.DetailsGroup.Text = "IsiIsi"
        '
        'Enable1Check
        '
        Me.Enable1Check.Location = New System.Drawing.Point(664, 104)
        Me.Enable1Check.MenuManager = Me.BarManager
        Me.Enable1Check.Name = "Enable1Check"
        Me.Enable1Check.Properties.Caption = ""
        Me.Enable1Check.Size = New System.Drawing.Size(24, 20)
        Me.Enable1Check.TabIndex = 363
        '
        'Enable2Check
        '
        Me.Enable2Check.Location = New System.Drawing.Point(664, 78)
        Me.Enable2Check.MenuManager = Me.BarManager
        Me.Enable2Check.Name = "Enable2Check"
        Me.Enable2Check.Properties.Caption = ""
        Me.Enable2Check.Size = New System.Drawing.Size(24, 20)
        Me.Enable2Check.TabIndex = 362
        '
        'Field4Label
        '
        Me.Field4Label.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Field4Label.Appearance.Options.UseForeColor = True
        Me.Field4Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Field4Label.Location = New System.Drawing.Point(612, 28)
        Me.Field4Label.Name = "Field4Label"
        Me.Field4Label.Size = New System.Drawing.Size(75, 13)
        Me.Field4Label.TabIndex = 361
        Me.Field4Label.Text = "Instruksi Kirim"
        '
        'Enable3Check
        '
        Me.Enable3Check.Location = New System.Drawing.Point(664, 52)
        Me.Enable3Check.MenuManager = Me.BarManager
        Me.Enable3Check.Name = "Enable3Check"
        Me.Enable3Check.Properties.Caption = ""
        Me.Enable3Check.Size = New System.Drawing.Size(24, 20)
        Me.Enable3Check.TabIndex = 360
        '
        'Field5Label
        '
        Me.Field5Label.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Field5Label.Appearance.Options.UseForeColor = True
        Me.Field5Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Field5Label.Location = New System.Drawing.Point(693, 28)
        Me.Field5Label.Name = "Field5Label"
        Me.Field5Label.Size = New System.Drawing.Size(76, 13)
        Me.Field5Label.TabIndex = 359
        Me.Field5Label.Text = "Instruksi Kirim"
        Me.Field5Label.ToolTip = "Klik untuk mengatur pemisahan Gudang Transit berdasarkan Sub-Bagian."
        '
        'Value1Edit
        '
        Me.Value1Edit.Location = New System.Drawing.Point(692, 102)
        Me.Value1Edit.MenuManager = Me.BarManager
        Me.Value1Edit.Name = "Value1Edit"
        Me.Value1Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Value1Edit.Size = New System.Drawing.Size(162, 20)
        Me.Value1Edit.TabIndex = 358
        '
        'Value2Edit
        '
        Me.Value2Edit.Location = New System.Drawing.Point(692, 76)
        Me.Value2Edit.MenuManager = Me.BarManager
        Me.Value2Edit.Name = "Value2Edit"
        Me.Value2Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Value2Edit.Size = New System.Drawing.Size(162, 20)
        Me.Value2Edit.TabIndex = 357
        '
        'Value3Edit
        '
        Me.Value3Edit.Location = New System.Drawing.Point(692, 50)
        Me.Value3Edit.MenuManager = Me.BarManager
        Me.Value3Edit.Name = "Value3Edit"
        Me.Value3Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Value3Edit.Size = New System.Drawing.Size(162, 20)
        Me.Value3Edit.TabIndex = 356
        '
        'TypeCombo
        '
        Me.TypeCombo.Location = New System.Drawing.Point(219, 105)
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeCombo.Properties.DropDownRows = 12
        Me.TypeCombo.Properties.Items.AddRange(New Object() {"Admin", "DATAN", "GUDNG", "MEKNK", "MRKTG", "PERSD", "PMBLI", "FIANN", "SALES", "TEKNK"})
        Me.TypeCombo.Size = New System.Drawing.Size(179, 20)
        Me.TypeCombo.TabIndex = 333
        '
        'UnitCombo
        '
        Me.UnitCombo.Location = New System.Drawing.Point(219, 79)
        Me.UnitCombo.Name = "UnitCombo"
        Me.UnitCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitCombo.Properties.DropDownRows = 12
        Me.UnitCombo.Properties.Items.AddRange(New Object() {"Admin", "DATAN", "GUDNG", "MEKNK", "MRKTG", "PERSD", "PMBLI", "FIANN", "SALES", "TEKNK"})
        Me.UnitCombo.Size = New System.Drawing.Size(179, 20)
        Me.UnitCombo.TabIndex = 332
        '
        'StageCombo
        '
        Me.StageCombo.Location = New System.Drawing.Point(219, 53)
        Me.StageCombo.Name = "StageCombo"
        Me.StageCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StageCombo.Properties.DropDownRows = 12
        Me.StageCombo.Properties.Items.AddRange(New Object() {"Admin", "DATAN", "GUDNG", "MEKNK", "MRKTG", "PERSD", "PMBLI", "FIANN", "SALES", "TEKNK"})
        Me.StageCombo.Size = New System.Drawing.Size(179, 20)
        Me.StageCombo.TabIndex = 331
        '
        'NormalizeFirstButton
        '
        Me.NormalizeFirstButton.Location = New System.Drawing.Point(636, 105)
        Me.NormalizeFirstButton.Name = "NormalizeFirstButton"
        Me.NormalizeFirstButton.Size = New System.Drawing.Size(23, 19)
        Me.NormalizeFirstButton.TabIndex = 330
        Me.NormalizeFirstButton.Text = "..."
        '
        'NormalizeSecondButton
        '
        Me.NormalizeSecondButton.Location = New System.Drawing.Point(636, 80)
        Me.NormalizeSecondButton.Name = "NormalizeSecondButton"
        Me.NormalizeSecondButton.Size = New System.Drawing.Size(23, 19)
        Me.NormalizeSecondButton.TabIndex = 329
        Me.NormalizeSecondButton.Text = "..."
        '
        'NormalizeThirdButton
        '
        Me.NormalizeThirdButton.Location = New System.Drawing.Point(636, 53)
        Me.NormalizeThirdButton.Name = "NormalizeThirdButton"
        Me.NormalizeThirdButton.Size = New System.Drawing.Size(23, 19)
        Me.NormalizeThirdButton.TabIndex = 328
        Me.NormalizeThirdButton.Text = "..."
        '
        'Ref1Edit
        '
        Me.Ref1Edit.Location = New System.Drawing.Point(405, 105)
        Me.Ref1Edit.MenuManager = Me.BarManager
        Me.Ref1Edit.Name = "Ref1Edit"
        Me.Ref1Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Ref1Edit.Size = New System.Drawing.Size(230, 20)
        Me.Ref1Edit.TabIndex = 327
        '
        'Ref2Edit
        '
        Me.Ref2Edit.Location = New System.Drawing.Point(404, 79)
        Me.Ref2Edit.MenuManager = Me.BarManager
        Me.Ref2Edit.Name = "Ref2Edit"
        Me.Ref2Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Ref2Edit.Size = New System.Drawing.Size(230, 20)
        Me.Ref2Edit.TabIndex = 326
        '
        'Ref3Edit
        '
        Me.Ref3Edit.Location = New System.Drawing.Point(404, 53)
        Me.Ref3Edit.MenuManager = Me.BarManager
        Me.Ref3Edit.Name = "Ref3Edit"
        Me.Ref3Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Ref3Edit.Size = New System.Drawing.Size(230, 20)
        Me.Ref3Edit.TabIndex = 325
        '
        'Ref1Label
        '
        Me.Ref1Label.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Ref1Label.Appearance.Options.UseForeColor = True
        Me.Ref1Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Ref1Label.Location = New System.Drawing.Point(88, 28)
        Me.Ref1Label.Name = "Ref1Label"
        Me.Ref1Label.Size = New System.Drawing.Size(112, 13)
        Me.Ref1Label.TabIndex = 324
        Me.Ref1Label.Text = "No. Faktur"
        '
        'Ref2Label
        '
        Me.Ref2Label.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Ref2Label.Appearance.Options.UseForeColor = True
        Me.Ref2Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Ref2Label.Location = New System.Drawing.Point(227, 28)
        Me.Ref2Label.Name = "Ref2Label"
        Me.Ref2Label.Size = New System.Drawing.Size(101, 13)
        Me.Ref2Label.TabIndex = 323
        Me.Ref2Label.Text = "No. Mutasi"
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(401, 28)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(132, 13)
        Me.WarningLabel.TabIndex = 322
        Me.WarningLabel.Text = "Penanggung Jawab Gudang"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(89, 53)
        Me.NameEdit.MenuManager = Me.BarManager
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(124, 20)
        Me.NameEdit.TabIndex = 292
        '
        'LeftLabel
        '
        Me.LeftLabel.AutoSize = True
        Me.LeftLabel.Location = New System.Drawing.Point(9, 108)
        Me.LeftLabel.Name = "LeftLabel"
        Me.LeftLabel.Size = New System.Drawing.Size(74, 13)
        Me.LeftLabel.TabIndex = 298
        Me.LeftLabel.Text = "Sub-Bagian"
        '
        'RightLabel
        '
        Me.RightLabel.AutoSize = True
        Me.RightLabel.Location = New System.Drawing.Point(9, 56)
        Me.RightLabel.Name = "RightLabel"
        Me.RightLabel.Size = New System.Drawing.Size(74, 13)
        Me.RightLabel.TabIndex = 293
        Me.RightLabel.Text = "Tanggal Mulai"
        '
        'Field1Edit
        '
        Me.Field1Edit.Location = New System.Drawing.Point(89, 79)
        Me.Field1Edit.MenuManager = Me.BarManager
        Me.Field1Edit.Name = "Field1Edit"
        Me.Field1Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field1Edit.Size = New System.Drawing.Size(124, 20)
        Me.Field1Edit.TabIndex = 295
        '
        'Field2Edit
        '
        Me.Field2Edit.Location = New System.Drawing.Point(90, 105)
        Me.Field2Edit.MenuManager = Me.BarManager
        Me.Field2Edit.Name = "Field2Edit"
        Me.Field2Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field2Edit.Size = New System.Drawing.Size(124, 20)
        Me.Field2Edit.TabIndex = 297
        '
        'Field3Label
        '
        Me.Field3Label.AutoSize = True
        Me.Field3Label.Location = New System.Drawing.Point(9, 82)
        Me.Field3Label.Name = "Field3Label"
        Me.Field3Label.Size = New System.Drawing.Size(74, 13)
        Me.Field3Label.TabIndex = 296
        Me.Field3Label.Text = "Tanggal Akhir"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DescriptionLabel.Location = New System.Drawing.Point(3, 352)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(173, 13)
        ToolTipTitleItem9.Text = "Salin dari Tanggal"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.DescriptionLabel.SuperTip = SuperToolTip7
        Me.DescriptionLabel.TabIndex = 525
        Me.DescriptionLabel.Text = "Salin Hanya Kode Aktivitas"
        '
        'NotesMemo
        '
        Me.NotesMemo.Location = New System.Drawing.Point(3, 371)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(202, 86)
        Me.NotesMemo.TabIndex = 526
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ApplyButton)
        Me.OptionsGroup.Controls.Add(Me.TrimButton)
        Me.OptionsGroup.Controls.Add(Me.ActiveCheck)
        Me.OptionsGroup.Controls.Add(Me.TitleEdit)
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(348, 65)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(402, 109)
        Me.OptionsGroup.TabIndex = 278
        Me.OptionsGroup.Text = "Nama Barang"
        '
        'TrimButton
        '
        Me.TrimButton.Location = New System.Drawing.Point(366, 76)
        Me.TrimButton.Name = "TrimButton"
        Me.TrimButton.Size = New System.Drawing.Size(23, 19)
        Me.TrimButton.TabIndex = 105
        Me.TrimButton.Text = "..."
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(16, 24)
        Me.ActiveCheck.MenuManager = Me.BarManager
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.ActiveCheck.Properties.Caption = "Bukan Transaksi"
        Me.ActiveCheck.Size = New System.Drawing.Size(173, 20)
        Me.ActiveCheck.TabIndex = 272
        Me.ActiveCheck.ToolTip = "Kosongkan jika ingin menampilkan semua data tanpa filter Nama Barang."
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(18, 76)
        Me.TitleEdit.MenuManager = Me.BarManager
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Size = New System.Drawing.Size(348, 20)
        Me.TitleEdit.TabIndex = 104
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(16, 57)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(141, 13)
        Me.TitleLabel.TabIndex = 106
        Me.TitleLabel.Text = "Nama Barang Mengandung"
        '
        'EnableGroupCheck
        '
        Me.EnableGroupCheck.Location = New System.Drawing.Point(364, 40)
        Me.EnableGroupCheck.MenuManager = Me.BarManager
        Me.EnableGroupCheck.Name = "EnableGroupCheck"
        Me.EnableGroupCheck.Properties.Caption = "Tampilkan Stok Bayangan"
        Me.EnableGroupCheck.Size = New System.Drawing.Size(138, 20)
        ToolTipTitleItem10.Text = "Salin dari Tanggal"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Menyalin nilai dari No. Bayangan tanggal terpilih untuk ditambahkan pada No. Bayangan yang akan disalin."
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Catat!"
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        Me.EnableGroupCheck.SuperTip = SuperToolTip8
        Me.EnableGroupCheck.TabIndex = 277
        '
        'CopiesSpin
        '
        Me.CopiesSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CopiesSpin.Location = New System.Drawing.Point(156, 183)
        Me.CopiesSpin.MenuManager = Me.BarManager
        Me.CopiesSpin.Name = "CopiesSpin"
        Me.CopiesSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CopiesSpin.Properties.Mask.EditMask = "d"
        Me.CopiesSpin.Properties.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.CopiesSpin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CopiesSpin.Size = New System.Drawing.Size(44, 20)
        Me.CopiesSpin.TabIndex = 291
        '
        'CopiesLabel
        '
        Me.CopiesLabel.AutoSize = True
        Me.CopiesLabel.Location = New System.Drawing.Point(16, 186)
        Me.CopiesLabel.Name = "CopiesLabel"
        Me.CopiesLabel.Size = New System.Drawing.Size(134, 13)
        Me.CopiesLabel.TabIndex = 290
        Me.CopiesLabel.Text = "Tingkat Perincian Laporan"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.ApplyButton.Location = New System.Drawing.Point(364, 55)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(25, 20)
        Me.ApplyButton.TabIndex = 285
        Me.ApplyButton.Text = "Tampilkan yang hanya transaksi pada Tanggal terpilih"
        Me.ApplyButton.ToolTip = "Tampilkan yang hanya transaksi pada Tanggal terpilih"
        '
        'RecordEditForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 544)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Name = "RecordEditForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveRepositoryCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedRepositoryCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.Value4Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.MainTab.ResumeLayout(False)
        Me.MainTab.PerformLayout()
        CType(Me.ValueCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidatedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.Enable1Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Enable2Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Enable3Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value1Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value3Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StageCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ref1Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ref2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ref3Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableGroupCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopiesSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents FindButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrevButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LastButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AddButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActiveRepositoryCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CheckedRepositoryCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AutoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CopiesSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CopiesLabel As System.Windows.Forms.Label
    Friend WithEvents TrimButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnableGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TypeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UnitCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NormalizeFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NormalizeSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NormalizeThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ref1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ref2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ref3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ref1Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ref2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LeftLabel As System.Windows.Forms.Label
    Friend WithEvents RightLabel As System.Windows.Forms.Label
    Friend WithEvents Field1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Field2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Field3Label As System.Windows.Forms.Label
    Friend WithEvents Enable1Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Enable2Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Field4Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Enable3Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Field5Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Value1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Value2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Value3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Value1Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Value4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidatedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
End Class
