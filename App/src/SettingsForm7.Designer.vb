<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SettingsForm7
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
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm7))
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.LoadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.InfoStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.EnabledCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.AutoCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.InfoItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DateStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StringLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SeparatorEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MinLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MinEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StepLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ListTab = New DevExpress.XtraTab.XtraTabPage()
        Me.FieldGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FieldEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DescriptionMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnabledCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConnectionGroup.SuspendLayout()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListTab.SuspendLayout()
        CType(Me.FieldGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FieldGroup.SuspendLayout()
        CType(Me.FieldEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.LoadItem, Me.ImportItem, Me.ClearItem, Me.ExportItem, Me.CloseItem, Me.InfoStatic})
        Me.MainBarManager.MainMenu = Me.MainBar
        Me.MainBarManager.MaxItemId = 11
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.EnabledCheckEdit, Me.AutoCheckEdit})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LoadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ImportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'LoadItem
        '
        Me.LoadItem.Caption = "Mới"
        Me.LoadItem.Id = 1
        Me.LoadItem.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.LoadItem.Name = "LoadItem"
        '
        'ImportItem
        '
        Me.ImportItem.Caption = "Reset lại mặc định"
        Me.ImportItem.Id = 2
        Me.ImportItem.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.ImportItem.Name = "ImportItem"
        '
        'ClearItem
        '
        Me.ClearItem.Caption = "Lưu"
        Me.ClearItem.Id = 3
        Me.ClearItem.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.ClearItem.Name = "ClearItem"
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Xóa"
        Me.ExportItem.Id = 4
        Me.ExportItem.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.ExportItem.Name = "ExportItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Mới"
        Me.SaveItem.Id = 0
        Me.SaveItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Lưu"
        Me.CloseItem.Id = 5
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(723, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 544)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(723, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 520)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(723, 24)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 520)
        '
        'InfoStatic
        '
        Me.InfoStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoStatic.Id = 9
        Me.InfoStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoStatic.Name = "InfoStatic"
        Me.InfoStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Trợ giúp..."
        ToolTipItem1.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Hướng dẫn..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.InfoStatic.SuperTip = SuperToolTip1
        '
        'EnabledCheckEdit
        '
        Me.EnabledCheckEdit.AutoHeight = False
        Me.EnabledCheckEdit.Name = "EnabledCheckEdit"
        '
        'AutoCheckEdit
        '
        Me.AutoCheckEdit.AutoHeight = False
        Me.AutoCheckEdit.Name = "AutoCheckEdit"
        '
        'InfoItem
        '
        Me.InfoItem.Caption = "Mới"
        Me.InfoItem.Id = 1
        Me.InfoItem.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.InfoItem.Name = "InfoItem"
        '
        'DateStatic
        '
        Me.DateStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.DateStatic.Id = 9
        Me.DateStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.DateStatic.Name = "DateStatic"
        Me.DateStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Trợ giúp..."
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Hướng dẫn..."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.DateStatic.SuperTip = SuperToolTip2
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(11, 18)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(52, 13)
        Me.NameLabel.TabIndex = 26
        Me.NameLabel.Text = "Mã version"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(76, 15)
        Me.NameEdit.MenuManager = Me.MainBarManager
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.Mask.BeepOnError = True
        Me.NameEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.NameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameEdit.Properties.MaxLength = 50
        Me.NameEdit.Properties.ValidateOnEnterKey = True
        Me.NameEdit.Size = New System.Drawing.Size(246, 20)
        Me.NameEdit.TabIndex = 5
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TypeLabel.Location = New System.Drawing.Point(11, 44)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(142, 13)
        Me.TypeLabel.TabIndex = 63
        Me.TypeLabel.Text = "Dịch vụ chưa khai báo giá"
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(159, 41)
        Me.TypeLookUp.MenuManager = Me.MainBarManager
        Me.TypeLookUp.Name = "TypeLookUp"
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.NullText = String.Empty
        Me.TypeLookUp.Size = New System.Drawing.Size(163, 20)
        ToolTipTitleItem5.Text = "Thông tin:"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Thao tác:"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.TypeLookUp.SuperTip = SuperToolTip3
        Me.TypeLookUp.TabIndex = 79
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.Controls.Add(Me.StringLabel)
        Me.ConnectionGroup.Controls.Add(Me.PasswordLabel)
        Me.ConnectionGroup.Controls.Add(Me.CountEdit)
        Me.ConnectionGroup.Controls.Add(Me.SeparatorEdit)
        Me.ConnectionGroup.Controls.Add(Me.UserLabel)
        Me.ConnectionGroup.Controls.Add(Me.UserEdit)
        Me.ConnectionGroup.Controls.Add(Me.AddressLabel)
        Me.ConnectionGroup.Controls.Add(Me.PasswordEdit)
        Me.ConnectionGroup.Location = New System.Drawing.Point(15, 77)
        Me.ConnectionGroup.Name = "ConnectionGroup"
        Me.ConnectionGroup.Size = New System.Drawing.Size(177, 209)
        Me.ConnectionGroup.TabIndex = 106
        Me.ConnectionGroup.Text = "Thông tin cổng trigger thu ngân"
        '
        'StringLabel
        '
        Me.StringLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StringLabel.Location = New System.Drawing.Point(14, 165)
        Me.StringLabel.Name = "StringLabel"
        Me.StringLabel.Size = New System.Drawing.Size(155, 13)
        Me.StringLabel.TabIndex = 300
        Me.StringLabel.Text = "Timeout đọc chờ (miliseconds):"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PasswordLabel.Location = New System.Drawing.Point(14, 115)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(121, 13)
        Me.PasswordLabel.TabIndex = 111
        Me.PasswordLabel.Text = "Kết thúc dòng (Readline)"
        '
        'CountEdit
        '
        Me.CountEdit.Location = New System.Drawing.Point(14, 184)
        Me.CountEdit.MenuManager = Me.MainBarManager
        Me.CountEdit.Name = "CountEdit"
        Me.CountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CountEdit.Properties.Mask.EditMask = "\d{1,4}"
        Me.CountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.CountEdit.Size = New System.Drawing.Size(40, 20)
        Me.CountEdit.TabIndex = 299
        '
        'SeparatorEdit
        '
        Me.SeparatorEdit.Location = New System.Drawing.Point(14, 134)
        Me.SeparatorEdit.MenuManager = Me.MainBarManager
        Me.SeparatorEdit.Name = "SeparatorEdit"
        Me.SeparatorEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SeparatorEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SeparatorEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SeparatorEdit.Properties.Mask.BeepOnError = True
        Me.SeparatorEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.SeparatorEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SeparatorEdit.Properties.MaxLength = 2
        Me.SeparatorEdit.Properties.ValidateOnEnterKey = True
        Me.SeparatorEdit.Size = New System.Drawing.Size(38, 20)
        Me.SeparatorEdit.TabIndex = 110
        '
        'UserLabel
        '
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UserLabel.Location = New System.Drawing.Point(14, 69)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(70, 13)
        Me.UserLabel.TabIndex = 109
        Me.UserLabel.Text = "Baudrate (bps)"
        '
        'UserEdit
        '
        Me.UserEdit.Location = New System.Drawing.Point(14, 88)
        Me.UserEdit.MenuManager = Me.MainBarManager
        Me.UserEdit.Name = "UserEdit"
        Me.UserEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UserEdit.Properties.Mask.BeepOnError = True
        Me.UserEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.UserEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.UserEdit.Properties.MaxLength = 12
        Me.UserEdit.Properties.ValidateOnEnterKey = True
        Me.UserEdit.Size = New System.Drawing.Size(99, 20)
        Me.UserEdit.TabIndex = 108
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AddressLabel.Location = New System.Drawing.Point(14, 24)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Size = New System.Drawing.Size(67, 13)
        Me.AddressLabel.TabIndex = 107
        Me.AddressLabel.Text = "Mã thiết bị (Id)"
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(14, 43)
        Me.PasswordEdit.MenuManager = Me.MainBarManager
        Me.PasswordEdit.Name = "PasswordEdit"
        Me.PasswordEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PasswordEdit.Properties.Mask.BeepOnError = True
        Me.PasswordEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.PasswordEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PasswordEdit.Properties.MaxLength = 12
        Me.PasswordEdit.Properties.ValidateOnEnterKey = True
        Me.PasswordEdit.Size = New System.Drawing.Size(99, 20)
        Me.PasswordEdit.TabIndex = 6
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.ListTab
        Me.TabControl.Size = New System.Drawing.Size(723, 520)
        Me.TabControl.TabIndex = 111
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ListTab, Me.GeneralTab})
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.ExportButton)
        Me.GeneralTab.Controls.Add(Me.ImportButton)
        Me.GeneralTab.Controls.Add(Me.KeyLabel)
        Me.GeneralTab.Controls.Add(Me.KeyEdit)
        Me.GeneralTab.Controls.Add(Me.MinLabel)
        Me.GeneralTab.Controls.Add(Me.MinEdit)
        Me.GeneralTab.Controls.Add(Me.MaxLabel)
        Me.GeneralTab.Controls.Add(Me.MaxEdit)
        Me.GeneralTab.Controls.Add(Me.PathEdit)
        Me.GeneralTab.Controls.Add(Me.PathLabel)
        Me.GeneralTab.Controls.Add(Me.GridGroup)
        Me.GeneralTab.Controls.Add(Me.ValueEdit)
        Me.GeneralTab.Controls.Add(Me.StepLabel)
        Me.GeneralTab.Controls.Add(Me.TypeLabel)
        Me.GeneralTab.Controls.Add(Me.ConnectionGroup)
        Me.GeneralTab.Controls.Add(Me.TypeLookUp)
        Me.GeneralTab.Controls.Add(Me.NameEdit)
        Me.GeneralTab.Controls.Add(Me.NameLabel)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Size = New System.Drawing.Size(721, 495)
        Me.GeneralTab.Text = "Cấu hình"
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ExportButton.Location = New System.Drawing.Point(328, 41)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(24, 20)
        Me.ExportButton.TabIndex = 298
        '
        'ImportButton
        '
        Me.ImportButton.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ImportButton.Location = New System.Drawing.Point(354, 345)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(24, 25)
        Me.ImportButton.TabIndex = 297
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.KeyLabel.Location = New System.Drawing.Point(17, 325)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(98, 13)
        Me.KeyLabel.TabIndex = 296
        Me.KeyLabel.Text = "Nội dung sao chép:"
        '
        'KeyEdit
        '
        Me.KeyEdit.EditValue = "1"
        Me.KeyEdit.Location = New System.Drawing.Point(13, 344)
        Me.KeyEdit.MenuManager = Me.MainBarManager
        Me.KeyEdit.Name = "KeyEdit"
        Me.KeyEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.KeyEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyEdit.Properties.Appearance.Options.UseFont = True
        Me.KeyEdit.Properties.Mask.BeepOnError = True
        Me.KeyEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.KeyEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.KeyEdit.Properties.ReadOnly = True
        Me.KeyEdit.Properties.ValidateOnEnterKey = True
        Me.KeyEdit.Size = New System.Drawing.Size(335, 26)
        Me.KeyEdit.TabIndex = 295
        '
        'MinLabel
        '
        Me.MinLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MinLabel.Location = New System.Drawing.Point(637, 438)
        Me.MinLabel.Name = "MinLabel"
        Me.MinLabel.Size = New System.Drawing.Size(74, 13)
        Me.MinLabel.TabIndex = 294
        Me.MinLabel.Text = "Vị trí bắt đầu:"
        '
        'MinEdit
        '
        Me.MinEdit.Location = New System.Drawing.Point(654, 462)
        Me.MinEdit.MenuManager = Me.MainBarManager
        Me.MinEdit.Name = "MinEdit"
        Me.MinEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MinEdit.Properties.Mask.BeepOnError = True
        Me.MinEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.MinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinEdit.Properties.ReadOnly = True
        Me.MinEdit.Properties.ValidateOnEnterKey = True
        Me.MinEdit.Size = New System.Drawing.Size(38, 20)
        Me.MinEdit.TabIndex = 293
        '
        'MaxLabel
        '
        Me.MaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MaxLabel.Location = New System.Drawing.Point(637, 378)
        Me.MaxLabel.Name = "MaxLabel"
        Me.MaxLabel.Size = New System.Drawing.Size(74, 13)
        Me.MaxLabel.TabIndex = 292
        Me.MaxLabel.Text = "Vị trí bắt đầu:"
        '
        'MaxEdit
        '
        Me.MaxEdit.Location = New System.Drawing.Point(654, 397)
        Me.MaxEdit.MenuManager = Me.MainBarManager
        Me.MaxEdit.Name = "MaxEdit"
        Me.MaxEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MaxEdit.Properties.Mask.BeepOnError = True
        Me.MaxEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.MaxEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MaxEdit.Properties.ReadOnly = True
        Me.MaxEdit.Properties.ValidateOnEnterKey = True
        Me.MaxEdit.Size = New System.Drawing.Size(38, 20)
        Me.MaxEdit.TabIndex = 291
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(13, 457)
        Me.PathEdit.MenuManager = Me.MainBarManager
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PathEdit.Properties.Appearance.Options.UseFont = True
        Me.PathEdit.Properties.Mask.BeepOnError = True
        Me.PathEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.PathEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PathEdit.Properties.ValidateOnEnterKey = True
        Me.PathEdit.Size = New System.Drawing.Size(616, 26)
        Me.PathEdit.TabIndex = 289
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(17, 438)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(133, 13)
        Me.PathLabel.TabIndex = 290
        Me.PathLabel.Text = "Vị trí kết thúc (Chọn tất cả):"
        '
        'GridGroup
        '
        Me.GridGroup.Controls.Add(Me.RecordGrid)
        Me.GridGroup.Location = New System.Drawing.Point(384, 3)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(329, 369)
        Me.GridGroup.TabIndex = 288
        Me.GridGroup.Text = "Bảng ký tự"
        '
        'RecordGrid
        '
        Me.RecordGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordGrid.Location = New System.Drawing.Point(2, 23)
        Me.RecordGrid.MainView = Me.RecordView
        Me.RecordGrid.Name = "RecordGrid"
        Me.RecordGrid.Size = New System.Drawing.Size(325, 344)
        Me.RecordGrid.TabIndex = 15
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView})
        '
        'RecordView
        '
        Me.RecordView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.RecordView.Appearance.GroupRow.Options.UseFont = True
        Me.RecordView.Appearance.GroupRow.Options.UseForeColor = True
        Me.RecordView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordView.Appearance.Row.Options.UseFont = True
        Me.RecordView.ColumnPanelRowHeight = 35
        Me.RecordView.GridControl = Me.RecordGrid
        Me.RecordView.Name = "RecordView"
        Me.RecordView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordView.OptionsBehavior.Editable = False
        Me.RecordView.OptionsNavigation.EnterMoveNextColumn = True
        Me.RecordView.OptionsSelection.MultiSelect = True
        Me.RecordView.OptionsView.RowAutoHeight = True
        Me.RecordView.OptionsView.ShowGroupPanel = False
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(13, 396)
        Me.ValueEdit.MenuManager = Me.MainBarManager
        Me.ValueEdit.Name = "ValueEdit"
        Me.ValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueEdit.Properties.Appearance.Options.UseFont = True
        Me.ValueEdit.Properties.Mask.BeepOnError = True
        Me.ValueEdit.Properties.Mask.EditMask = "[0-9a-zA-Z]{50}$"
        Me.ValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueEdit.Properties.ValidateOnEnterKey = True
        Me.ValueEdit.Size = New System.Drawing.Size(616, 26)
        Me.ValueEdit.TabIndex = 107
        '
        'StepLabel
        '
        Me.StepLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StepLabel.Location = New System.Drawing.Point(15, 377)
        Me.StepLabel.Name = "StepLabel"
        Me.StepLabel.Size = New System.Drawing.Size(136, 13)
        Me.StepLabel.TabIndex = 108
        Me.StepLabel.Text = "Chuỗi ký tự điều khiển (Hex)"
        '
        'ListTab
        '
        Me.ListTab.Controls.Add(Me.FieldGroup)
        Me.ListTab.Controls.Add(Me.DetailLabel)
        Me.ListTab.Controls.Add(Me.CategoryLookUp)
        Me.ListTab.Controls.Add(Me.DescriptionMemo)
        Me.ListTab.Name = "ListTab"
        Me.ListTab.Size = New System.Drawing.Size(721, 495)
        Me.ListTab.Text = CallerVerifier.GetString2(-1143046351)
        '
        'FieldGroup
        '
        Me.FieldGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldGroup.Controls.Add(Me.FieldLabel)
        Me.FieldGroup.Controls.Add(Me.FieldEdit)
        Me.FieldGroup.Location = New System.Drawing.Point(3, 47)
        Me.FieldGroup.Name = "FieldGroup"
        Me.FieldGroup.Size = New System.Drawing.Size(282, 71)
        Me.FieldGroup.TabIndex = 571
        Me.FieldGroup.Text = CallerVerifier.GetString2(-1143401643)
        '
        'FieldLabel
        '
        Me.FieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FieldLabel.Location = New System.Drawing.Point(8, 36)
        Me.FieldLabel.Name = "FieldLabel"
        Me.FieldLabel.Size = New System.Drawing.Size(63, 13)
        Me.FieldLabel.TabIndex = 111
        Me.FieldLabel.Text = CallerVerifier.GetString2(-1143401702)
        '
        'FieldEdit
        '
        Me.FieldEdit.Location = New System.Drawing.Point(89, 33)
        Me.FieldEdit.MenuManager = Me.MainBarManager
        Me.FieldEdit.Name = "FieldEdit"
        Me.FieldEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldEdit.Properties.Mask.BeepOnError = True
        Me.FieldEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FieldEdit.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), "[0-9a-zA-Z]{50}$")
        Me.FieldEdit.Properties.ValidateOnEnterKey = True
        Me.FieldEdit.Size = New System.Drawing.Size(161, 20)
        Me.FieldEdit.TabIndex = 110
        '
        'DetailLabel
        '
        Me.DetailLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DetailLabel.Appearance.Options.UseForeColor = True
        Me.DetailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DetailLabel.Location = New System.Drawing.Point(3, 19)
        Me.DetailLabel.Name = "DetailLabel"
        Me.DetailLabel.Size = New System.Drawing.Size(68, 13)
        Me.DetailLabel.TabIndex = 570
        Me.DetailLabel.Text = CallerVerifier.GetString2(-1143401228)
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.AllowDrop = True
        Me.CategoryLookUp.Location = New System.Drawing.Point(92, 16)
        Me.CategoryLookUp.MenuManager = Me.MainBarManager
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.NullText = String.Empty
        Me.CategoryLookUp.Size = New System.Drawing.Size(161, 20)
        ToolTipTitleItem7.Text = "Thông tin:"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144898562)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CategoryLookUp.SuperTip = SuperToolTip4
        Me.CategoryLookUp.TabIndex = 569
        '
        'DescriptionMemo
        '
        Me.DescriptionMemo.Location = New System.Drawing.Point(350, 18)
        Me.DescriptionMemo.MenuManager = Me.MainBarManager
        Me.DescriptionMemo.Name = "DescriptionMemo"
        Me.DescriptionMemo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DescriptionMemo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.DescriptionMemo.Properties.Appearance.Options.UseBackColor = True
        Me.DescriptionMemo.Properties.MaxLength = 50
        Me.DescriptionMemo.Size = New System.Drawing.Size(102, 23)
        Me.DescriptionMemo.TabIndex = 568
        Me.DescriptionMemo.Visible = False
        '
        'SettingsForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 570)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("SettingsForm7.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SettingsForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cấu hình thiết bị máy bán hàng tự động RS232"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnabledCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConnectionGroup.ResumeLayout(False)
        Me.ConnectionGroup.PerformLayout()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListTab.ResumeLayout(False)
        Me.ListTab.PerformLayout()
        CType(Me.FieldGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FieldGroup.ResumeLayout(False)
        Me.FieldGroup.PerformLayout()
        CType(Me.FieldEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents LoadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EnabledCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents AutoCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents InfoStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DateStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StepLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RecordGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MinLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MinEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StringLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ListTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DescriptionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FieldGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FieldLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FieldEdit As DevExpress.XtraEditors.TextEdit
End Class
