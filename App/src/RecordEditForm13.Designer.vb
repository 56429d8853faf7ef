<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm13
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Требуется системе конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm13))
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ClearItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.TipItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryCheckOn = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryCheckOff = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.AuxiliaryItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondTipItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTab = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoExEdit()
        Me.DateField = New DevExpress.XtraEditors.DateEdit()
        Me.CodeField = New DevExpress.XtraEditors.TextEdit()
        Me.NameField = New DevExpress.XtraEditors.TextEdit()
        Me.RegionField = New DevExpress.XtraEditors.TextEdit()
        Me.CityField = New DevExpress.XtraEditors.TextEdit()
        Me.StateField = New DevExpress.XtraEditors.TextEdit()
        Me.ZipField = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneField = New DevExpress.XtraEditors.TextEdit()
        Me.FaxField = New DevExpress.XtraEditors.TextEdit()
        Me.EmailField = New DevExpress.XtraEditors.TextEdit()
        Me.TitleCaption = New System.Windows.Forms.Label()
        Me.OwnerField = New DevExpress.XtraEditors.TextEdit()
        Me.NotesCaption = New System.Windows.Forms.Label()
        Me.RemarkField = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceCaption = New System.Windows.Forms.Label()
        Me.ReferenceField = New DevExpress.XtraEditors.TextEdit()
        Me.SourceCaption = New System.Windows.Forms.Label()
        Me.SourceField = New DevExpress.XtraEditors.TextEdit()
        Me.ContactCaption = New System.Windows.Forms.Label()
        Me.ContactField = New DevExpress.XtraEditors.TextEdit()
        Me.AltContactCaption = New System.Windows.Forms.Label()
        Me.AltContactField = New DevExpress.XtraEditors.TextEdit()
        Me.AltPhoneCaption = New System.Windows.Forms.Label()
        Me.AltPhoneField = New DevExpress.XtraEditors.TextEdit()
        Me.WorkPhoneCaption = New System.Windows.Forms.Label()
        Me.WorkPhoneField = New DevExpress.XtraEditors.TextEdit()
        Me.MobileCaption = New System.Windows.Forms.Label()
        Me.MobileField = New DevExpress.XtraEditors.TextEdit()
        Me.PagerCaption = New System.Windows.Forms.Label()
        Me.PagerField = New DevExpress.XtraEditors.TextEdit()
        Me.HomeCaption = New System.Windows.Forms.Label()
        Me.HomeField = New DevExpress.XtraEditors.TextEdit()
        Me.OfficeCaption = New System.Windows.Forms.Label()
        Me.OfficeField = New DevExpress.XtraEditors.TextEdit()
        Me.DepartmentCaption = New System.Windows.Forms.Label()
        Me.DivisionCaption = New System.Windows.Forms.Label()
        Me.TitleField = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrimaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TrialCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ArchiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EmailCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FaxCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MailCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CallCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.VisitCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NewsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SignatureCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReviewCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ApprovedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExportCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ImportCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LockCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.HiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DeletedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FlaggedCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCheckOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCheckOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DataTab.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateField.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZipField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemarkField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AltContactField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AltPhoneField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkPhoneField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MobileField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagerField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomeField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTab.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrialCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MailCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisitCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignatureCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReviewCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApprovedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LockCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiddenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeletedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlaggedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.ClearItem, Me.OpenItem, Me.RefreshItem, Me.ExportItem, Me.CloseItem, Me.TipItem})
        Me.ToolbarManager.MainMenu = Me.MainBar
        Me.ToolbarManager.MaxItemId = 11
        Me.ToolbarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryCheckOn, Me.RepositoryCheckOff})
        Me.ToolbarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'ClearItem
        '
        Me.ClearItem.Caption = "Koszyk zadań"
        Me.ClearItem.Glyph = ImageResources.LoadBitmap089()
        Me.ClearItem.Id = 1
        Me.ClearItem.Name = "BarButtonItem3"
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "Podgląd"
        Me.OpenItem.Glyph = ImageResources.LoadBitmap092()
        Me.OpenItem.Id = 2
        Me.OpenItem.Name = "BarButtonItem5"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Anulowanie"
        Me.RefreshItem.Glyph = ImageResources.LoadBitmap091()
        Me.RefreshItem.Id = 3
        Me.RefreshItem.Name = "BarButtonItem7"
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Wyjść bez zapisywania"
        Me.ExportItem.Glyph = ImageResources.LoadBitmap090()
        Me.ExportItem.Id = 4
        Me.ExportItem.Name = "BarButtonItem9"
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
        Me.SaveItem.Caption = "Defaults and layout"
        Me.SaveItem.Glyph = ImageResources.BitmapResource011()
        Me.SaveItem.Id = 0
        Me.SaveItem.Name = "BarButtonItem_zr"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Zmiana kasy"
        Me.CloseItem.Glyph = ImageResources.GetBitmap0142()
        Me.CloseItem.Id = 5
        Me.CloseItem.Name = "BarButtonItem6"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(602, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 402)
        Me.BottomDock.Size = New System.Drawing.Size(602, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 378)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(602, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 378)
        '
        'TipItem
        '
        Me.TipItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TipItem.Glyph = ImageResources.GetBitmap49()
        Me.TipItem.Id = 9
        Me.TipItem.Name = "BarButtonItem16"
        Me.TipItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem2.Text = "Pomoc"
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "F9"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        Me.TipItem.SuperTip = SuperToolTip1
        Me.TipItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryCheckOn
        '
        Me.RepositoryCheckOn.AutoHeight = False
        Me.RepositoryCheckOn.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryCheckOff
        '
        Me.RepositoryCheckOff.AutoHeight = False
        Me.RepositoryCheckOff.Name = "RepositoryItemCheckEdit_No"
        '
        'AuxiliaryItem
        '
        Me.AuxiliaryItem.Caption = CallerVerifier.GetString2(-1144205058)
        Me.AuxiliaryItem.Glyph = ImageResources.LoadBitmap089()
        Me.AuxiliaryItem.Id = 1
        Me.AuxiliaryItem.Name = CallerVerifier.GetString2(-1144024000)
        '
        'SecondTipItem
        '
        Me.SecondTipItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SecondTipItem.Glyph = ImageResources.GetBitmap49()
        Me.SecondTipItem.Id = 9
        Me.SecondTipItem.Name = "BarStaticItem_zr"
        Me.SecondTipItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Pomoc"
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "F9"
        SuperToolTip2.Items.Add(ToolTipTitleItem5)
        SuperToolTip2.Items.Add(ToolTipItem3)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip2.Items.Add(ToolTipTitleItem6)
        Me.SecondTipItem.SuperTip = SuperToolTip2
        Me.SecondTipItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 24)
        Me.MainTabs.Name = "XtraTabControl1"
        Me.MainTabs.SelectedTabPage = Me.DataTab
        Me.MainTabs.Size = New System.Drawing.Size(602, 378)
        Me.MainTabs.TabIndex = 111
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTab, Me.OptionsTab})
        '
        'DataTab
        '
        Me.DataTab.Controls.Add(Me.NotesMemo)
        Me.DataTab.Controls.Add(Me.DateField)
        Me.DataTab.Controls.Add(Me.CodeField)
        Me.DataTab.Controls.Add(Me.NameField)
        Me.DataTab.Controls.Add(Me.RegionField)
        Me.DataTab.Controls.Add(Me.CityField)
        Me.DataTab.Controls.Add(Me.StateField)
        Me.DataTab.Controls.Add(Me.ZipField)
        Me.DataTab.Controls.Add(Me.PhoneField)
        Me.DataTab.Controls.Add(Me.FaxField)
        Me.DataTab.Controls.Add(Me.EmailField)
        Me.DataTab.Controls.Add(Me.TitleCaption)
        Me.DataTab.Controls.Add(Me.OwnerField)
        Me.DataTab.Controls.Add(Me.NotesCaption)
        Me.DataTab.Controls.Add(Me.RemarkField)
        Me.DataTab.Controls.Add(Me.ReferenceCaption)
        Me.DataTab.Controls.Add(Me.ReferenceField)
        Me.DataTab.Controls.Add(Me.SourceCaption)
        Me.DataTab.Controls.Add(Me.SourceField)
        Me.DataTab.Controls.Add(Me.ContactCaption)
        Me.DataTab.Controls.Add(Me.ContactField)
        Me.DataTab.Controls.Add(Me.AltContactCaption)
        Me.DataTab.Controls.Add(Me.AltContactField)
        Me.DataTab.Controls.Add(Me.AltPhoneCaption)
        Me.DataTab.Controls.Add(Me.AltPhoneField)
        Me.DataTab.Controls.Add(Me.WorkPhoneCaption)
        Me.DataTab.Controls.Add(Me.WorkPhoneField)
        Me.DataTab.Controls.Add(Me.MobileCaption)
        Me.DataTab.Controls.Add(Me.MobileField)
        Me.DataTab.Controls.Add(Me.PagerCaption)
        Me.DataTab.Controls.Add(Me.PagerField)
        Me.DataTab.Controls.Add(Me.HomeCaption)
        Me.DataTab.Controls.Add(Me.HomeField)
        Me.DataTab.Controls.Add(Me.OfficeCaption)
        Me.DataTab.Controls.Add(Me.OfficeField)
        Me.DataTab.Controls.Add(Me.DepartmentCaption)
        Me.DataTab.Controls.Add(Me.DivisionCaption)
        Me.DataTab.Controls.Add(Me.TitleField)
        Me.DataTab.Name = "XtraTabPage1"
        Me.DataTab.Size = New System.Drawing.Size(596, 350)
        Me.DataTab.Text = "Dane kontrahenta"
        '
        'NotesMemo
        '
        Me.NotesMemo.Location = New System.Drawing.Point(366, 293)
        Me.NotesMemo.Name = "mem_Notes"
        Me.NotesMemo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NotesMemo.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.NotesMemo.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesMemo.Properties.ShowIcon = False
        Me.NotesMemo.Size = New System.Drawing.Size(210, 20)
        Me.NotesMemo.TabIndex = 362
        '
        'DateField
        '
        Me.DateField.EditValue = Nothing
        Me.DateField.Location = New System.Drawing.Point(366, 319)
        Me.DateField.MenuManager = Me.ToolbarManager
        Me.DateField.Name = "deDateCreated"
        Me.DateField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateField.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.DateField.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateField.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.DateField.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateField.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.DateField.Properties.ShowWeekNumbers = True
        Me.DateField.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateField.Size = New System.Drawing.Size(85, 20)
        Me.DateField.TabIndex = 361
        '
        'CodeField
        '
        Me.CodeField.Location = New System.Drawing.Point(366, 267)
        Me.CodeField.MenuManager = Me.ToolbarManager
        Me.CodeField.Name = "txtEMail"
        Me.CodeField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeField.Properties.MaxLength = 50
        Me.CodeField.Size = New System.Drawing.Size(111, 20)
        Me.CodeField.TabIndex = 360
        '
        'NameField
        '
        Me.NameField.Location = New System.Drawing.Point(366, 241)
        Me.NameField.MenuManager = Me.ToolbarManager
        Me.NameField.Name = "txtWWW"
        Me.NameField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameField.Properties.MaxLength = 50
        Me.NameField.Size = New System.Drawing.Size(111, 20)
        Me.NameField.TabIndex = 359
        '
        'RegionField
        '
        Me.RegionField.Location = New System.Drawing.Point(366, 215)
        Me.RegionField.MenuManager = Me.ToolbarManager
        Me.RegionField.Name = "txtAkcise"
        Me.RegionField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RegionField.Properties.MaxLength = 50
        Me.RegionField.Size = New System.Drawing.Size(111, 20)
        Me.RegionField.TabIndex = 358
        '
        'CityField
        '
        Me.CityField.Location = New System.Drawing.Point(366, 189)
        Me.CityField.MenuManager = Me.ToolbarManager
        Me.CityField.Name = "txtTaxId"
        Me.CityField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CityField.Properties.MaxLength = 50
        Me.CityField.Size = New System.Drawing.Size(111, 20)
        Me.CityField.TabIndex = 357
        '
        'StateField
        '
        Me.StateField.EditValue = "0.00"
        Me.StateField.Location = New System.Drawing.Point(366, 163)
        Me.StateField.MenuManager = Me.ToolbarManager
        Me.StateField.Name = "txtVatNo"
        Me.StateField.Properties.Appearance.Options.UseTextOptions = True
        Me.StateField.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StateField.Properties.Mask.EditMask = "P"
        Me.StateField.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.StateField.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StateField.Size = New System.Drawing.Size(111, 20)
        Me.StateField.TabIndex = 356
        '
        'ZipField
        '
        Me.ZipField.EditValue = "0.00"
        Me.ZipField.Location = New System.Drawing.Point(366, 137)
        Me.ZipField.MenuManager = Me.ToolbarManager
        Me.ZipField.Name = "txtUserCreated"
        Me.ZipField.Properties.Appearance.Options.UseTextOptions = True
        Me.ZipField.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ZipField.Properties.Mask.EditMask = "P"
        Me.ZipField.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ZipField.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ZipField.Size = New System.Drawing.Size(111, 20)
        Me.ZipField.TabIndex = 355
        '
        'PhoneField
        '
        Me.PhoneField.EditValue = "0.00"
        Me.PhoneField.Location = New System.Drawing.Point(366, 111)
        Me.PhoneField.MenuManager = Me.ToolbarManager
        Me.PhoneField.Name = "txtMainName3"
        Me.PhoneField.Properties.Appearance.Options.UseTextOptions = True
        Me.PhoneField.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PhoneField.Properties.Mask.EditMask = "P"
        Me.PhoneField.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PhoneField.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PhoneField.Size = New System.Drawing.Size(111, 20)
        Me.PhoneField.TabIndex = 354
        '
        'FaxField
        '
        Me.FaxField.EditValue = "0.00"
        Me.FaxField.Location = New System.Drawing.Point(366, 85)
        Me.FaxField.MenuManager = Me.ToolbarManager
        Me.FaxField.Name = "txtMainName1"
        Me.FaxField.Properties.Appearance.Options.UseTextOptions = True
        Me.FaxField.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FaxField.Properties.Mask.EditMask = "P"
        Me.FaxField.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FaxField.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FaxField.Size = New System.Drawing.Size(111, 20)
        Me.FaxField.TabIndex = 353
        '
        'EmailField
        '
        Me.EmailField.EditValue = "0.00"
        Me.EmailField.Location = New System.Drawing.Point(366, 59)
        Me.EmailField.MenuManager = Me.ToolbarManager
        Me.EmailField.Name = "txtMainName2"
        Me.EmailField.Properties.Appearance.Options.UseTextOptions = True
        Me.EmailField.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmailField.Properties.Mask.EditMask = "P"
        Me.EmailField.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EmailField.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmailField.Size = New System.Drawing.Size(111, 20)
        Me.EmailField.TabIndex = 352
        '
        'TitleCaption
        '
        Me.TitleCaption.AutoSize = True
        Me.TitleCaption.Location = New System.Drawing.Point(412, 7)
        Me.TitleCaption.Name = "lbMainName1"
        Me.TitleCaption.Size = New System.Drawing.Size(37, 13)
        Me.TitleCaption.TabIndex = 351
        Me.TitleCaption.Text = "Nazwa"
        '
        'OwnerField
        '
        Me.OwnerField.EditValue = "0.00"
        Me.OwnerField.Location = New System.Drawing.Point(366, 33)
        Me.OwnerField.MenuManager = Me.ToolbarManager
        Me.OwnerField.Name = "txtMainCity"
        Me.OwnerField.Properties.Appearance.Options.UseTextOptions = True
        Me.OwnerField.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OwnerField.Properties.Mask.EditMask = "P"
        Me.OwnerField.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OwnerField.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OwnerField.Size = New System.Drawing.Size(111, 20)
        Me.OwnerField.TabIndex = 350
        '
        'NotesCaption
        '
        Me.NotesCaption.AutoSize = True
        Me.NotesCaption.Location = New System.Drawing.Point(5, 322)
        Me.NotesCaption.Name = "lbMainName2"
        Me.NotesCaption.Size = New System.Drawing.Size(78, 13)
        Me.NotesCaption.TabIndex = 349
        Me.NotesCaption.Text = "Nazwa cd.2"
        '
        'RemarkField
        '
        Me.RemarkField.Location = New System.Drawing.Point(85, 319)
        Me.RemarkField.MenuManager = Me.ToolbarManager
        Me.RemarkField.Name = "txtMainStreet"
        Me.RemarkField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RemarkField.Properties.MaxLength = 50
        Me.RemarkField.Size = New System.Drawing.Size(263, 20)
        Me.RemarkField.TabIndex = 348
        '
        'ReferenceCaption
        '
        Me.ReferenceCaption.AutoSize = True
        Me.ReferenceCaption.Location = New System.Drawing.Point(5, 296)
        Me.ReferenceCaption.Name = "lbMainCity"
        Me.ReferenceCaption.Size = New System.Drawing.Size(70, 13)
        Me.ReferenceCaption.TabIndex = 347
        Me.ReferenceCaption.Text = "Miejscowość"
        '
        'ReferenceField
        '
        Me.ReferenceField.Location = New System.Drawing.Point(85, 293)
        Me.ReferenceField.MenuManager = Me.ToolbarManager
        Me.ReferenceField.Name = "txtMainPostalCode"
        Me.ReferenceField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceField.Properties.MaxLength = 50
        Me.ReferenceField.Size = New System.Drawing.Size(263, 20)
        Me.ReferenceField.TabIndex = 346
        '
        'SourceCaption
        '
        Me.SourceCaption.AutoSize = True
        Me.SourceCaption.Location = New System.Drawing.Point(5, 270)
        Me.SourceCaption.Name = "lbMainStreet"
        Me.SourceCaption.Size = New System.Drawing.Size(79, 13)
        Me.SourceCaption.TabIndex = 345
        Me.SourceCaption.Text = "Nazwa cd.3"
        '
        'SourceField
        '
        Me.SourceField.Location = New System.Drawing.Point(85, 267)
        Me.SourceField.MenuManager = Me.ToolbarManager
        Me.SourceField.Name = "txtMainCountryCode"
        Me.SourceField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceField.Properties.MaxLength = 50
        Me.SourceField.Size = New System.Drawing.Size(263, 20)
        Me.SourceField.TabIndex = 344
        '
        'ContactCaption
        '
        Me.ContactCaption.AutoSize = True
        Me.ContactCaption.Location = New System.Drawing.Point(5, 244)
        Me.ContactCaption.Name = "lbMainPostalCode"
        Me.ContactCaption.Size = New System.Drawing.Size(79, 13)
        Me.ContactCaption.TabIndex = 343
        Me.ContactCaption.Text = "Kod pocztowy"
        '
        'ContactField
        '
        Me.ContactField.Location = New System.Drawing.Point(85, 241)
        Me.ContactField.MenuManager = Me.ToolbarManager
        Me.ContactField.Name = "txtMainCountry"
        Me.ContactField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ContactField.Properties.MaxLength = 50
        Me.ContactField.Size = New System.Drawing.Size(263, 20)
        Me.ContactField.TabIndex = 342
        '
        'AltContactCaption
        '
        Me.AltContactCaption.AutoSize = True
        Me.AltContactCaption.Location = New System.Drawing.Point(5, 218)
        Me.AltContactCaption.Name = "lbMainCountryCode"
        Me.AltContactCaption.Size = New System.Drawing.Size(79, 13)
        Me.AltContactCaption.TabIndex = 341
        Me.AltContactCaption.Text = "Kod kraju (ISO)"
        '
        'AltContactField
        '
        Me.AltContactField.Location = New System.Drawing.Point(85, 215)
        Me.AltContactField.MenuManager = Me.ToolbarManager
        Me.AltContactField.Name = "txtPhoneDane3"
        Me.AltContactField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AltContactField.Properties.MaxLength = 50
        Me.AltContactField.Size = New System.Drawing.Size(263, 20)
        Me.AltContactField.TabIndex = 340
        '
        'AltPhoneCaption
        '
        Me.AltPhoneCaption.AutoSize = True
        Me.AltPhoneCaption.Location = New System.Drawing.Point(5, 192)
        Me.AltPhoneCaption.Name = "lbMainCountry"
        Me.AltPhoneCaption.Size = New System.Drawing.Size(79, 13)
        Me.AltPhoneCaption.TabIndex = 339
        Me.AltPhoneCaption.Text = "Nazwa kraju"
        '
        'AltPhoneField
        '
        Me.AltPhoneField.Location = New System.Drawing.Point(85, 189)
        Me.AltPhoneField.MenuManager = Me.ToolbarManager
        Me.AltPhoneField.Name = "txtMainCountryId"
        Me.AltPhoneField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AltPhoneField.Properties.MaxLength = 50
        Me.AltPhoneField.Size = New System.Drawing.Size(263, 20)
        Me.AltPhoneField.TabIndex = 338
        '
        'WorkPhoneCaption
        '
        Me.WorkPhoneCaption.AutoSize = True
        Me.WorkPhoneCaption.Location = New System.Drawing.Point(5, 166)
        Me.WorkPhoneCaption.Name = "lbPhoneDane2"
        Me.WorkPhoneCaption.Size = New System.Drawing.Size(66, 13)
        Me.WorkPhoneCaption.TabIndex = 337
        Me.WorkPhoneCaption.Text = "Nazwa cd.2"
        '
        'WorkPhoneField
        '
        Me.WorkPhoneField.Location = New System.Drawing.Point(85, 163)
        Me.WorkPhoneField.MenuManager = Me.ToolbarManager
        Me.WorkPhoneField.Name = "txtPhoneDane2"
        Me.WorkPhoneField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.WorkPhoneField.Properties.MaxLength = 50
        Me.WorkPhoneField.Size = New System.Drawing.Size(263, 20)
        Me.WorkPhoneField.TabIndex = 336
        '
        'MobileCaption
        '
        Me.MobileCaption.AutoSize = True
        Me.MobileCaption.Location = New System.Drawing.Point(5, 140)
        Me.MobileCaption.Name = "lbPhoneDane3"
        Me.MobileCaption.Size = New System.Drawing.Size(66, 13)
        Me.MobileCaption.TabIndex = 335
        Me.MobileCaption.Text = "Nazwa cd.3"
        '
        'MobileField
        '
        Me.MobileField.Location = New System.Drawing.Point(85, 137)
        Me.MobileField.MenuManager = Me.ToolbarManager
        Me.MobileField.Name = "txtMainDistrict"
        Me.MobileField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MobileField.Properties.MaxLength = 50
        Me.MobileField.Size = New System.Drawing.Size(263, 20)
        Me.MobileField.TabIndex = 334
        '
        'PagerCaption
        '
        Me.PagerCaption.AutoSize = True
        Me.PagerCaption.Location = New System.Drawing.Point(5, 114)
        Me.PagerCaption.Name = "Label1"
        Me.PagerCaption.Size = New System.Drawing.Size(66, 13)
        Me.PagerCaption.TabIndex = 333
        Me.PagerCaption.Text = "Nazwa cd.4"
        '
        'PagerField
        '
        Me.PagerField.Location = New System.Drawing.Point(85, 111)
        Me.PagerField.MenuManager = Me.ToolbarManager
        Me.PagerField.Name = "txtPhoneDane1"
        Me.PagerField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PagerField.Properties.MaxLength = 50
        Me.PagerField.Size = New System.Drawing.Size(263, 20)
        Me.PagerField.TabIndex = 332
        '
        'HomeCaption
        '
        Me.HomeCaption.AutoSize = True
        Me.HomeCaption.Location = New System.Drawing.Point(5, 88)
        Me.HomeCaption.Name = "lbSHName3"
        Me.HomeCaption.Size = New System.Drawing.Size(66, 13)
        Me.HomeCaption.TabIndex = 331
        Me.HomeCaption.Text = "Nazwa cd.3/1"
        '
        'HomeField
        '
        Me.HomeField.Location = New System.Drawing.Point(85, 85)
        Me.HomeField.MenuManager = Me.ToolbarManager
        Me.HomeField.Name = "txtSHName3"
        Me.HomeField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.HomeField.Properties.MaxLength = 50
        Me.HomeField.Size = New System.Drawing.Size(263, 20)
        Me.HomeField.TabIndex = 330
        '
        'OfficeCaption
        '
        Me.OfficeCaption.AutoSize = True
        Me.OfficeCaption.Location = New System.Drawing.Point(5, 62)
        Me.OfficeCaption.Name = "lbPhoneDane1"
        Me.OfficeCaption.Size = New System.Drawing.Size(66, 13)
        Me.OfficeCaption.TabIndex = 329
        Me.OfficeCaption.Text = "Nazwa cd.1"
        '
        'OfficeField
        '
        Me.OfficeField.Location = New System.Drawing.Point(85, 59)
        Me.OfficeField.MenuManager = Me.ToolbarManager
        Me.OfficeField.Name = "txtSHName1"
        Me.OfficeField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OfficeField.Properties.MaxLength = 50
        Me.OfficeField.Size = New System.Drawing.Size(263, 20)
        Me.OfficeField.TabIndex = 328
        '
        'DepartmentCaption
        '
        Me.DepartmentCaption.AutoSize = True
        Me.DepartmentCaption.Location = New System.Drawing.Point(186, 7)
        Me.DepartmentCaption.Name = "lbEMail"
        Me.DepartmentCaption.Size = New System.Drawing.Size(53, 13)
        Me.DepartmentCaption.TabIndex = 327
        Me.DepartmentCaption.Text = "Telefony"
        '
        'DivisionCaption
        '
        Me.DivisionCaption.AutoSize = True
        Me.DivisionCaption.Location = New System.Drawing.Point(5, 36)
        Me.DivisionCaption.Name = "lbWWW"
        Me.DivisionCaption.Size = New System.Drawing.Size(66, 13)
        Me.DivisionCaption.TabIndex = 326
        Me.DivisionCaption.Text = "Nazwa cd.2/1"
        '
        'TitleField
        '
        Me.TitleField.Location = New System.Drawing.Point(85, 33)
        Me.TitleField.MenuManager = Me.ToolbarManager
        Me.TitleField.Name = "txtSHName2"
        Me.TitleField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleField.Properties.MaxLength = 50
        Me.TitleField.Size = New System.Drawing.Size(263, 20)
        Me.TitleField.TabIndex = 325
        '
        'OptionsTab
        '
        Me.OptionsTab.Controls.Add(Me.OptionsGroup)
        Me.OptionsTab.Name = "XtraTabPage2"
        Me.OptionsTab.Size = New System.Drawing.Size(596, 350)
        Me.OptionsTab.Text = "Specjalne"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ActiveCheck)
        Me.OptionsGroup.Controls.Add(Me.PrimaryCheck)
        Me.OptionsGroup.Controls.Add(Me.TrialCheck)
        Me.OptionsGroup.Controls.Add(Me.ArchiveCheck)
        Me.OptionsGroup.Controls.Add(Me.PrintCheck)
        Me.OptionsGroup.Controls.Add(Me.EmailCheck)
        Me.OptionsGroup.Controls.Add(Me.FaxCheck)
        Me.OptionsGroup.Controls.Add(Me.MailCheck)
        Me.OptionsGroup.Controls.Add(Me.CallCheck)
        Me.OptionsGroup.Controls.Add(Me.VisitCheck)
        Me.OptionsGroup.Controls.Add(Me.NewsCheck)
        Me.OptionsGroup.Controls.Add(Me.SignatureCheck)
        Me.OptionsGroup.Controls.Add(Me.ReviewCheck)
        Me.OptionsGroup.Controls.Add(Me.ApprovedCheck)
        Me.OptionsGroup.Controls.Add(Me.ExportCheck)
        Me.OptionsGroup.Controls.Add(Me.ImportCheck)
        Me.OptionsGroup.Controls.Add(Me.LockCheck)
        Me.OptionsGroup.Controls.Add(Me.HiddenCheck)
        Me.OptionsGroup.Controls.Add(Me.DeletedCheck)
        Me.OptionsGroup.Controls.Add(Me.FlaggedCheck)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 3)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(586, 341)
        Me.OptionsGroup.TabIndex = 289
        Me.OptionsGroup.Text = "Flagi"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.EditValue = True
        Me.ActiveCheck.Location = New System.Drawing.Point(178, 149)
        Me.ActiveCheck.MenuManager = Me.ToolbarManager
        Me.ActiveCheck.Name = "CheckEdit_NewInvoice"
        Me.ActiveCheck.Properties.Caption = "Wystawiaj transakcje na:"
        Me.ActiveCheck.Size = New System.Drawing.Size(146, 19)
        Me.ActiveCheck.TabIndex = 310
        '
        'PrimaryCheck
        '
        Me.PrimaryCheck.EditValue = True
        Me.PrimaryCheck.Location = New System.Drawing.Point(178, 99)
        Me.PrimaryCheck.MenuManager = Me.ToolbarManager
        Me.PrimaryCheck.Name = "CheckEditShortName2"
        Me.PrimaryCheck.Properties.Caption = "ShortName2"
        Me.PrimaryCheck.Size = New System.Drawing.Size(101, 19)
        Me.PrimaryCheck.TabIndex = 309
        '
        'TrialCheck
        '
        Me.TrialCheck.EditValue = True
        Me.TrialCheck.Location = New System.Drawing.Point(178, 74)
        Me.TrialCheck.MenuManager = Me.ToolbarManager
        Me.TrialCheck.Name = "CheckEdit_HideDebtorDetailsInInvoice"
        Me.TrialCheck.Properties.Caption = "HideDebtorDetailsInInvoice"
        Me.TrialCheck.Size = New System.Drawing.Size(101, 19)
        Me.TrialCheck.TabIndex = 308
        '
        'ArchiveCheck
        '
        Me.ArchiveCheck.EditValue = True
        Me.ArchiveCheck.Location = New System.Drawing.Point(178, 49)
        Me.ArchiveCheck.MenuManager = Me.ToolbarManager
        Me.ArchiveCheck.Name = "CheckEditLeftName2"
        Me.ArchiveCheck.Properties.Caption = "LeftName2"
        Me.ArchiveCheck.Size = New System.Drawing.Size(101, 19)
        Me.ArchiveCheck.TabIndex = 307
        '
        'PrintCheck
        '
        Me.PrintCheck.EditValue = True
        Me.PrintCheck.Location = New System.Drawing.Point(178, 224)
        Me.PrintCheck.MenuManager = Me.ToolbarManager
        Me.PrintCheck.Name = "CheckEditShortName"
        Me.PrintCheck.Properties.Caption = "Landing page"
        Me.PrintCheck.Size = New System.Drawing.Size(146, 19)
        Me.PrintCheck.TabIndex = 306
        '
        'EmailCheck
        '
        Me.EmailCheck.EditValue = True
        Me.EmailCheck.Location = New System.Drawing.Point(8, 248)
        Me.EmailCheck.MenuManager = Me.ToolbarManager
        Me.EmailCheck.Name = "CheckEditLeftName"
        Me.EmailCheck.Properties.Caption = "Faktura walutowa PL"
        Me.EmailCheck.Size = New System.Drawing.Size(101, 19)
        Me.EmailCheck.TabIndex = 305
        '
        'FaxCheck
        '
        Me.FaxCheck.EditValue = True
        Me.FaxCheck.Location = New System.Drawing.Point(178, 274)
        Me.FaxCheck.MenuManager = Me.ToolbarManager
        Me.FaxCheck.Name = "CheckEditFullName2"
        Me.FaxCheck.Properties.Caption = "Fiskalizacja na IWF"
        Me.FaxCheck.Size = New System.Drawing.Size(101, 19)
        Me.FaxCheck.TabIndex = 304
        '
        'MailCheck
        '
        Me.MailCheck.EditValue = True
        Me.MailCheck.Location = New System.Drawing.Point(8, 273)
        Me.MailCheck.MenuManager = Me.ToolbarManager
        Me.MailCheck.Name = "CheckEditFullName"
        Me.MailCheck.Properties.Caption = "Fiskal"
        Me.MailCheck.Size = New System.Drawing.Size(101, 19)
        Me.MailCheck.TabIndex = 303
        '
        'CallCheck
        '
        Me.CallCheck.EditValue = True
        Me.CallCheck.Location = New System.Drawing.Point(178, 199)
        Me.CallCheck.MenuManager = Me.ToolbarManager
        Me.CallCheck.Name = "CheckEdit_DaneFZNaFV"
        Me.CallCheck.Properties.Caption = "Dane FZ na FV"
        Me.CallCheck.Size = New System.Drawing.Size(101, 19)
        Me.CallCheck.TabIndex = 302
        '
        'VisitCheck
        '
        Me.VisitCheck.EditValue = True
        Me.VisitCheck.Location = New System.Drawing.Point(178, 174)
        Me.VisitCheck.MenuManager = Me.ToolbarManager
        Me.VisitCheck.Name = "CheckEdit_OstrzegajOBrakTransakcjNaSalda"
        Me.VisitCheck.Properties.Caption = "Saldo"
        Me.VisitCheck.Size = New System.Drawing.Size(101, 19)
        Me.VisitCheck.TabIndex = 301
        '
        'NewsCheck
        '
        Me.NewsCheck.EditValue = True
        Me.NewsCheck.Location = New System.Drawing.Point(8, 174)
        Me.NewsCheck.MenuManager = Me.ToolbarManager
        Me.NewsCheck.Name = "CheckEdit_NieRejestrujPlatnosci"
        Me.NewsCheck.Properties.Caption = "Not register payment"
        Me.NewsCheck.Size = New System.Drawing.Size(138, 19)
        Me.NewsCheck.TabIndex = 300
        '
        'SignatureCheck
        '
        Me.SignatureCheck.EditValue = True
        Me.SignatureCheck.Location = New System.Drawing.Point(8, 149)
        Me.SignatureCheck.MenuManager = Me.ToolbarManager
        Me.SignatureCheck.Name = "CheckEdit_KontrahentEksportowyPoza_WE"
        Me.SignatureCheck.Properties.Caption = "Eksport poza WE"
        Me.SignatureCheck.Size = New System.Drawing.Size(157, 19)
        Me.SignatureCheck.TabIndex = 299
        '
        'ReviewCheck
        '
        Me.ReviewCheck.EditValue = True
        Me.ReviewCheck.Location = New System.Drawing.Point(8, 223)
        Me.ReviewCheck.MenuManager = Me.ToolbarManager
        Me.ReviewCheck.Name = "CheckEdit_KontrahentEksportowyWEbezVat"
        Me.ReviewCheck.Properties.Caption = "Exax border VAT"
        Me.ReviewCheck.Size = New System.Drawing.Size(101, 19)
        Me.ReviewCheck.TabIndex = 298
        '
        'ApprovedCheck
        '
        Me.ApprovedCheck.EditValue = True
        Me.ApprovedCheck.Location = New System.Drawing.Point(178, 249)
        Me.ApprovedCheck.MenuManager = Me.ToolbarManager
        Me.ApprovedCheck.Name = "CheckEdit_NiePriceInEUR"
        Me.ApprovedCheck.Properties.Caption = "Not Enter price in EUR"
        Me.ApprovedCheck.Size = New System.Drawing.Size(101, 19)
        Me.ApprovedCheck.TabIndex = 297
        '
        'ExportCheck
        '
        Me.ExportCheck.EditValue = True
        Me.ExportCheck.Location = New System.Drawing.Point(8, 124)
        Me.ExportCheck.MenuManager = Me.ToolbarManager
        Me.ExportCheck.Name = "CheckEdit_Dropshipping"
        Me.ExportCheck.Properties.Caption = "No SH at saving"
        Me.ExportCheck.Size = New System.Drawing.Size(101, 19)
        Me.ExportCheck.TabIndex = 296
        '
        'ImportCheck
        '
        Me.ImportCheck.EditValue = True
        Me.ImportCheck.Location = New System.Drawing.Point(8, 198)
        Me.ImportCheck.MenuManager = Me.ToolbarManager
        Me.ImportCheck.Name = "CheckEdit_NieSprawdzajOdwrotnegoVATu"
        Me.ImportCheck.Properties.Caption = "KSeF transaction data"
        Me.ImportCheck.Size = New System.Drawing.Size(101, 19)
        Me.ImportCheck.TabIndex = 295
        '
        'LockCheck
        '
        Me.LockCheck.EditValue = True
        Me.LockCheck.Location = New System.Drawing.Point(8, 99)
        Me.LockCheck.MenuManager = Me.ToolbarManager
        Me.LockCheck.Name = "CheckEdit_Create_PO_On_IC_SaleInvoice"
        Me.LockCheck.Properties.Caption = "PDF in btn Save"
        Me.LockCheck.Size = New System.Drawing.Size(113, 19)
        Me.LockCheck.TabIndex = 294
        '
        'HiddenCheck
        '
        Me.HiddenCheck.EditValue = True
        Me.HiddenCheck.Location = New System.Drawing.Point(8, 74)
        Me.HiddenCheck.MenuManager = Me.ToolbarManager
        Me.HiddenCheck.Name = "CheckEdit_CreateNewInvoiceManually"
        Me.HiddenCheck.Properties.Caption = "Create invoice manually"
        Me.HiddenCheck.Size = New System.Drawing.Size(113, 19)
        Me.HiddenCheck.TabIndex = 293
        '
        'DeletedCheck
        '
        Me.DeletedCheck.EditValue = True
        Me.DeletedCheck.Location = New System.Drawing.Point(8, 49)
        Me.DeletedCheck.MenuManager = Me.ToolbarManager
        Me.DeletedCheck.Name = "CheckEdit_UniqueBankAccountForNewInvoice"
        Me.DeletedCheck.Properties.Caption = "BankAccount at saving"
        Me.DeletedCheck.Size = New System.Drawing.Size(101, 19)
        Me.DeletedCheck.TabIndex = 292
        '
        'FlaggedCheck
        '
        Me.FlaggedCheck.EditValue = True
        Me.FlaggedCheck.Location = New System.Drawing.Point(8, 24)
        Me.FlaggedCheck.MenuManager = Me.ToolbarManager
        Me.FlaggedCheck.Name = "CheckEdit_KorektySlownieniePoTransakcjach"
        Me.FlaggedCheck.Properties.Caption = "CheckEdit_KorektySlownieniePoTransakcjach"
        Me.FlaggedCheck.Size = New System.Drawing.Size(101, 19)
        Me.FlaggedCheck.TabIndex = 291
        '
        'RecordEditForm13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 429)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Name = "RecordEditForm13"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kontrahent"
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCheckOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCheckOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DataTab.ResumeLayout(False)
        Me.DataTab.PerformLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateField.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZipField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemarkField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AltContactField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AltPhoneField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkPhoneField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MobileField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagerField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomeField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTab.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrialCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MailCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisitCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignatureCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReviewCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApprovedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LockCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiddenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeletedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlaggedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ClearItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AuxiliaryItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryCheckOn As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryCheckOff As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TipItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SecondTipItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DataTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents DateField As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CodeField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StateField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ZipField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleCaption As System.Windows.Forms.Label
    Friend WithEvents OwnerField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesCaption As System.Windows.Forms.Label
    Friend WithEvents RemarkField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceCaption As System.Windows.Forms.Label
    Friend WithEvents ReferenceField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceCaption As System.Windows.Forms.Label
    Friend WithEvents SourceField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactCaption As System.Windows.Forms.Label
    Friend WithEvents ContactField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AltContactCaption As System.Windows.Forms.Label
    Friend WithEvents AltContactField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AltPhoneCaption As System.Windows.Forms.Label
    Friend WithEvents AltPhoneField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkPhoneCaption As System.Windows.Forms.Label
    Friend WithEvents WorkPhoneField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MobileCaption As System.Windows.Forms.Label
    Friend WithEvents MobileField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PagerCaption As System.Windows.Forms.Label
    Friend WithEvents PagerField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HomeCaption As System.Windows.Forms.Label
    Friend WithEvents HomeField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OfficeCaption As System.Windows.Forms.Label
    Friend WithEvents OfficeField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DepartmentCaption As System.Windows.Forms.Label
    Friend WithEvents DivisionCaption As System.Windows.Forms.Label
    Friend WithEvents TitleField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrimaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TrialCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ArchiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EmailCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FaxCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MailCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CallCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VisitCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NewsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SignatureCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReviewCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ApprovedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ImportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HiddenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeletedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FlaggedCheck As DevExpress.XtraEditors.CheckEdit
End Class
